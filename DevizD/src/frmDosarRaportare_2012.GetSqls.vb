' Builds the SQL and data bindings for a report-dossier form: a checkbox tree of investment
' structures and a grid of report files available for them. The tree query keeps only selected
' levels and flagged decont nodes, then loads the same rows into three typed tables chained by
' parent relations, so column expressions can build a dotted position from parent and grandparent.
' The file query joins structure codes to linked .rpt files and derives a name suffix, a report
' type, a cumulative kind and a category from Nivel and codFisier. getSqls and getSqlsDetaliat
' emit one SELECT per level, and the decont and CSP builders chain these with UNION ALL.
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class frmDosarRaportare_2012
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the investment tree for the given comma-separated node codes. The list goes straight
    ''' into an IN clause, so an empty string yields "codNod IN ()" and the query fails.
    ''' </summary>
    Private Sub fillTreeInvestitii(ByVal coduriSubStructuri As String)
        ' Selection is made invisible (transparent text, background equal to the tree's own), so
        ' checkbox state is the only visible mark on a node.
        trvInvestitii.SelectedNodeForeColor = Color.Transparent
        trvInvestitii.SelectedNodeBackColor = trvInvestitii.BackColor

        trvInvestitii.AfiseazaWBS = SetariFormatare.Afiseaza_WBS
        trvInvestitii.CheckBoxes = True
        trvInvestitii.SelectNodeOnMouseDown = True

        Dim whereNoduri As String = "codNod IN (" & coduriSubStructuri & ")"
        Dim sqlInit, sqlFinal As String
        ' Keeps a node only if its level is below limita_obiecte, is one of the listed single
        ' levels, or lies in one of three decont ranges. Each range is written as Nivel>low-1 AND
        ' Nivel<high+1, which is inclusive: bounds 20 and 24 would give Nivel>19 AND Nivel<25,
        ' that is 20 through 24. It relies on the enum values between each pair of bounds being
        ' the wanted levels.
        sqlFinal = vbCrLf & _
                   "       (" & vbCrLf & _
                   "               Nivel<" & enum_NivelStructuri.limita_obiecte & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.capitol & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.situatie_plata_centralizator & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.simbol_capitol & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.deviz & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.deviz_oferta & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.centralizator_deviz & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.centralizator_liste_echipamente & vbCrLf & _
                   "            OR Nivel=" & enum_NivelStructuri.liste_echipamente & vbCrLf & _
                   "            OR (Nivel>" & (enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate - 1) & " AND Nivel<" & (enum_NivelStructuri.DecontDeviz_Rest_de_Realizat + 1) & _
                   ")             OR (Nivel>" & (enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate - 1) & " AND Nivel<" & (enum_NivelStructuri.DecontEchipament_Rest_de_Realizat + 1) & _
                   ")             OR (Nivel>" & (enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat - 1) & " AND Nivel<" & (enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat + 1) & _
                   ")        )"

        ' Each decont level is kept only when its matching flag is 1; nodes of any other level
        ' pass every clause because NOT IN is true for them. A payment-situation node survives if
        ' either Flag_NCS or Flag_Realizat is set.
        sqlInit = vbCrLf & _
                  "           (" & vbCrLf & _
                  "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara & "," & enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara & ") OR Flag_NCS = 1) AND" & vbCrLf & _
                  "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate & "," & enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate & ") OR Flag_Realizat = 1) AND" & vbCrLf & _
                  "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Note_de_Renuntare & "," & enum_NivelStructuri.DecontEchipament_Note_de_Renuntare & ") OR Flag_Renuntat = 1) AND" & vbCrLf & _
                  "           (Nivel NOT IN (" & enum_NivelStructuri.DecontDeviz_Situatie_de_plata & "," & enum_NivelStructuri.DecontEchipament_Situatie_de_plata & ") OR Flag_NCS = 1 OR Flag_Realizat = 1)" & vbCrLf & _
                  "           )"

        ' Wraps the shared investment query as XXX and marks every row checked (-1).
        ' codSituatiePlata is the node's own code for capitol nodes and otherwise the linked
        ' payment-situation structure. It is NULL when the LEFT JOIN finds no link, and a decont
        ' node with several link rows appears once per link.
        Dim sqlString As String = "   SELECT XXX.*, -1 AS Checked, " & _
                                  "CASE WHEN XXX.Nivel = " & enum_NivelStructuri.capitol & " THEN XXX.codNod ELSE Link_SituatiiPlata_Decont.codStructuraSituatiePlata END AS codSituatiePlata " & _
                                  "FROM (" & UtilInv.getSQLSFillInvestitii(False, False, enum_TipFereastraInvestitii.DevizD, True, False, "", True, False) & ") XXX LEFT OUTER JOIN" & vbCrLf & _
                                  "   Link_SituatiiPlata_Decont ON XXX.codNod = Link_SituatiiPlata_Decont.codStructuraDecont" & vbCrLf & _
                                  "   WHERE " & whereNoduri & " AND " & sqlFinal & " AND " & sqlInit

        ' Empties the table currently held in _dtTree before the field is pointed at the fresh
        ' typed table below.
        _dtTree.Clear()

        Dim set_DS As DSDate = New DSDate()

        ' The relations chain the three tables: a TreeViewSource row's codParinte finds its parent
        ' in TreeViewSourceParinte, and that row's codParinte finds the grandparent in
        ' TreeViewSourceBunelu. The "Parent." references in the expressions below resolve through
        ' these relations.
        Dim relatie As DataRelation = New System.Data.DataRelation("relatie", set_DS.Tables("TreeViewSourceParinte").Columns("codNod"), set_DS.Tables("TreeViewSource").Columns("codParinte"))
        Dim relatie1 As DataRelation = New System.Data.DataRelation("relatie2", set_DS.Tables("TreeViewSourceBunelu").Columns("codNod"), set_DS.Tables("TreeViewSourceParinte").Columns("codParinte"))

        set_DS.Tables("TreeViewSource").ParentRelations.Add(relatie)
        set_DS.Tables("TreeViewSourceParinte").ParentRelations.Add(relatie1)

        _dtTree = set_DS.TreeViewSource

        ' The same query fills all three tables, so any loaded node's parent and grandparent are
        ' found by codNod. A node whose parent was filtered out has no parent row, and its
        ' Parent.* values are null.
        utilDB.FillDataTable(sqlString, _dtTree)
        utilDB.FillDataTable(sqlString, set_DS.TreeViewSourceBunelu)
        utilDB.FillDataTable(sqlString, set_DS.TreeViewSourceParinte)

        ' Grandparent rows contribute their PozitieGrid only up to the structura level; deeper
        ' levels contribute an empty string.
        set_DS.TreeViewSourceBunelu.PozitieConcatenatColumn.Expression = "IIF(Nivel>" & enum_NivelStructuri.structura & ",'',PozitieGrid)"
        ' Parent rows at structura level use their own position; otherwise they prefix the
        ' grandparent's value and a dot.
        set_DS.TreeViewSourceParinte.PozitieConcatenatColumn.Expression = "IIF(Nivel=" & enum_NivelStructuri.structura & ",PozitieGrid, " & "Parent.PozitieConcatenat+'.'+PozitieGrid )"

        ' Tree rows at structura level, or whose parent's level is below structura, show only
        ' their own position; otherwise they append to the parent's concatenation. Example: a
        ' grandparent at structura level with PozitieGrid "1", a parent with "2" and a node with
        ' "3" give "1.2.3". The depth is capped by the three chained tables.
        _dtTree.PozitieConcatenatColumn.Expression = "IIF(Nivel=" & enum_NivelStructuri.structura & _
                                                    ",PozitieGrid,IIF(Parent.Nivel<" & enum_NivelStructuri.structura & ",PozitieGrid,Parent.PozitieConcatenat+'.'+PozitieGrid))"

        ' Siblings are ordered first by level, then by position.
        trvInvestitii.OrdonareNoduriInParinte = _dtTree.NivelColumn.ColumnName & ", " & _dtTree.PozitieColumn.ColumnName
        ' The investment's own row must be among the loaded rows: FindBycodNod returns Nothing
        ' otherwise, and reading codParinte then throws.
        trvInvestitii.codParinteTop = _dtTree.FindBycodNod(_codInvestitie).codParinte
        trvInvestitii.DataSource = _dtTree

        ' Nodes(0) throws if binding produced no root node. The selection is set before
        ' filtrareTree runs.
        trvInvestitii.SelectedNode = trvInvestitii.Nodes(0)
        filtrareTree()
    End Sub

    ''' <summary>
    ''' Fills the file grid with .rpt reports linked to the parent structure and its sub-structures,
    ''' plus fixed files for investment-level windows.
    ''' </summary>
    Private Sub fillGridFisiere()
        Dim sqlString As String = String.Empty
        Dim sqlSubStructuri As String
        Dim listaCoduriStructuri As String
        Dim coduriAL As String
        Dim sqlNivelStructura_Tip_Raport As String
        Dim sqlNivelStructura_Tip_Cumulat As String
        Dim sqlNivelStructura_Tip_Categorie As String
        Dim sqlUnions As String

        ' The code list starts with the parent code and gets the sub-structure codes appended,
        ' forming the IN list used in sqlFisierLink.
        sqlSubStructuri = _codStructuraParinte.ToString
        listaCoduriStructuri = _codStructuraParinte.ToString
        Dim setSumair As Boolean = True
        Dim decontPV As Boolean = False
        coduriAL = String.Empty

        listaCoduriStructuri += UtilInv.getCoduriSubStructuri(sqlSubStructuri, setSumair, decontPV, coduriAL)

        ' Suffix appended to Denumire. For files in the first code list it depends on Nivel, using
        ' the first matching WHEN: 'cp' for structura, 'ncs', 'nr', 'r', 'rr' or 'sp' for the
        ' decont levels, empty for deviz, lists and simbol_capitol, and 'co' for other levels in
        ' the obiectiv_de_investitii..limita_obiecte range. File 12 gets 'p' only at structura
        ' level. Example: file 4 at a DecontDeviz_Situatie_de_plata node becomes Denumire+'sp'.
        sqlNivelStructura_Tip_Raport = "           CASE WHEN (codFisier IN (4,5,6,7,8,9,10,11,25,26,27,28,29,33,34,35,44,45,47,48,58,59)) THEN" & vbCrLf & _
                                       "               CASE Nivel" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.structura & " THEN 'cp'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.deviz & " THEN ''" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.liste_echipamente & " THEN ''" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara & " THEN 'ncs'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara & " THEN 'ncs'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Cumulat & " THEN 'ncs'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Defalcat & " THEN 'ncs'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontDeviz_Note_de_Renuntare & " THEN 'nr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontEchipament_Note_de_Renuntare & " THEN 'nr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Cumulat & " THEN 'nr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Defalcat & " THEN 'nr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate & " THEN 'r'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate & " THEN 'r'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat & " THEN 'r'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Defalcat & " THEN 'r'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontDeviz_Rest_de_Realizat & " THEN 'rr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontEchipament_Rest_de_Realizat & " THEN 'rr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat & " THEN 'rr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Defalcat & " THEN 'rr'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontDeviz_Situatie_de_plata & " THEN 'sp'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontEchipament_Situatie_de_plata & " THEN 'sp'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Cumulat & " THEN 'sp'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Defalcat & " THEN 'sp'" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.simbol_capitol & " THEN ''" & vbCrLf & _
                                       "                   ELSE CASE WHEN Nivel BETWEEN " & enum_NivelStructuri.obiectiv_de_investitii & " AND " & enum_NivelStructuri.limita_obiecte & vbCrLf & _
                                       "                           THEN 'co' ELSE '' END" & vbCrLf & _
                                       "               END" & vbCrLf & _
                                       "           WHEN (codFisier IN (12)) THEN" & vbCrLf & _
                                       "               CASE Nivel" & vbCrLf & _
                                       "                   WHEN " & enum_NivelStructuri.structura & " THEN 'p'" & vbCrLf & _
                                       "                   ELSE ''" & vbCrLf & _
                                       "               END" & vbCrLf & _
                                       "               ELSE ''" & vbCrLf & _
                                       "           END"

        ' TipRaport is an upper-case code from Nivel alone, whatever the file. It uses the same
        ' decont mapping, then CP for structura, CO for the object range, NC for the
        ' deviz..centralizator_deviz range, and empty otherwise. The nested ELSE order matters: a
        ' level in both ranges gets CO.
        sqlNivelStructura_Tip_Cumulat = "               CASE Nivel" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara & " THEN 'NCS'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara & " THEN 'NCS'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Cumulat & " THEN 'NCS'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Defalcat & " THEN 'NCS'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontDeviz_Note_de_Renuntare & " THEN 'NR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontEchipament_Note_de_Renuntare & " THEN 'NR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Cumulat & " THEN 'NR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Defalcat & " THEN 'NR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate & " THEN 'R'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate & " THEN 'R'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat & " THEN 'R'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Defalcat & " THEN 'R'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontDeviz_Rest_de_Realizat & " THEN 'RR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontEchipament_Rest_de_Realizat & " THEN 'RR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat & " THEN 'RR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Defalcat & " THEN 'RR'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontDeviz_Situatie_de_plata & " THEN 'SP'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontEchipament_Situatie_de_plata & " THEN 'SP'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Cumulat & " THEN 'SP'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Defalcat & " THEN 'SP'" & vbCrLf & _
                                        "                   WHEN " & enum_NivelStructuri.structura & " THEN 'CP'" & vbCrLf & _
                                        "                   ELSE CASE WHEN Nivel BETWEEN " & enum_NivelStructuri.obiectiv_de_investitii & " AND " & enum_NivelStructuri.limita_obiecte & _
                                        " THEN 'CO' ELSE " & vbCrLf & _
                                        "                   CASE WHEN Nivel BETWEEN " & enum_NivelStructuri.deviz & " AND " & enum_NivelStructuri.centralizator_deviz & " THEN 'NC' ELSE '' END END" & vbCrLf & _
                                        "               END"

        ' TipCumulat is 'Cumulat' or 'Defalcat' only for the DecontInvestitie levels. Otherwise
        ' centralizer file codes get 'Centralizatoare' and everything else gets an empty string.
        sqlNivelStructura_Tip_Categorie = "               CASE Nivel" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Cumulat & " THEN 'Cumulat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Defalcat & " THEN 'Defalcat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Cumulat & " THEN 'Cumulat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Defalcat & " THEN 'Defalcat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat & " THEN 'Cumulat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Defalcat & " THEN 'Defalcat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat & " THEN 'Cumulat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Defalcat & " THEN 'Defalcat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Cumulat & " THEN 'Cumulat'" & vbCrLf & _
                                          "                   WHEN " & enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Defalcat & " THEN 'Defalcat'" & vbCrLf & _
                                          "                   ELSE CASE WHEN codFisier IN (2, 3, 12, 13, 31, 32) THEN 'Centralizatoare' ELSE '' END" & vbCrLf & _
                                          "               END"

        ' CategorieRaport groups files by codFisier alone. For example, 44 gives 'Rapoarte
        ' Garneto', 12 gives 'Centralizatoare', and codes in no list give an empty string.
        sqlUnions = "CASE WHEN codFisier IN (1, 4, 5, 6, 7, 8, 9, 10, 11, 33, 34, 35, 36, 61) THEN 'C1,C4-C11/F3-F6/DPU'" & vbCrLf & _
                    vbTab & "WHEN codFisier IN (2, 3, 12, 13, 31, 32) THEN 'Centralizatoare'" & vbCrLf & _
                    vbTab & "WHEN codFisier IN (44, 45, 47, 58, 59) THEN 'Rapoarte Garneto'" & vbCrLf & _
                    "ELSE '' END "

        ' Takes .rpt files linked to any listed structure, except files 50 and 51. Grouping by
        ' Nivel returns a file once for each distinct level among the structures it is linked to.
        Dim sqlFisierLink As String = "SELECT     Fisier.codFisier, Fisier.CuloareFont, Fisier.Denumire, Fisier.Descriere, Fisier.Extensie, Fisier.Pozitie, Fisier.TipFisier, Structura.Nivel" & vbCrLf & _
                                      "FROM         Link_Structura_Fisier INNER JOIN" & vbCrLf & _
                                      "                      Fisier ON Link_Structura_Fisier.codFisier = Fisier.codFisier INNER JOIN" & vbCrLf & _
                                      "                      Structura ON Link_Structura_Fisier.codStructura = Structura.codStructura" & vbCrLf & _
                                      "WHERE     (Link_Structura_Fisier.codStructura IN (" & listaCoduriStructuri & ")" & _
                                      " AND Fisier.codFisier NOT IN (50, 51)) AND Fisier.Extensie = '.rpt'" & vbCrLf & _
                                      "GROUP BY Structura.Nivel, Fisier.codFisier, Fisier.Denumire, Fisier.Descriere, Fisier.Pozitie, Fisier.CuloareFont, Fisier.Extensie, Fisier.TipFisier" & vbCrLf

        ' For an investment-level window that is not the equipment-list window, fixed files are
        ' attached to the deviz, obiectiv and structura levels whether or not they are linked.
        ' UNION, unlike UNION ALL, drops rows identical to linked ones. These branches carry no
        ' Extensie filter.
        If _nivel = enum_NivelStructuri.investitie AndAlso _tipFereastra <> enum_TipFereastraInvestitii.ListeEchipamenteD Then
            sqlFisierLink += "UNION " & vbCrLf & _
                             "SELECT     codFisier, CuloareFont, Denumire, Descriere, Extensie, Pozitie, TipFisier, " & enum_NivelStructuri.deviz & " AS Nivel" & vbCrLf & _
                             "FROM         Fisier" & vbCrLf & _
                             "WHERE     (codFisier IN (1, 2, 3, 12, 13, 31, 32, 36))" & vbCrLf
            sqlFisierLink += "UNION " & vbCrLf & _
                             "SELECT     codFisier, CuloareFont, Denumire, Descriere, Extensie, Pozitie, TipFisier, " & enum_NivelStructuri.obiectiv_de_investitii & " AS Nivel" & vbCrLf & _
                             "FROM         Fisier" & vbCrLf & _
                             "WHERE     (codFisier IN (1, 36))" & vbCrLf
            sqlFisierLink += "UNION " & vbCrLf & _
                             "SELECT     codFisier, CuloareFont, Denumire, Descriere, Extensie, Pozitie, TipFisier, " & enum_NivelStructuri.structura & " AS Nivel" & vbCrLf & _
                             "FROM         Fisier" & vbCrLf & _
                             "WHERE     (codFisier IN (3, 32))" & vbCrLf
        End If

        ' Selectat starts false and NumarFisiere starts at 0 on every row. The three CASE
        ' fragments are pasted in as columns over the combined set, and rows come back ordered by
        ' Pozitie.
        sqlString = "SELECT     codFisier, CuloareFont, Denumire + " & sqlNivelStructura_Tip_Raport & _
                                " AS Denumire, Descriere, Extensie, Pozitie, TipFisier, CAST (0 AS Bit) AS Selectat, 0 AS NumarFisiere, Nivel AS NivelStructura, " & vbCrLf & _
                                "                      " & sqlNivelStructura_Tip_Cumulat & " AS TipRaport, " & sqlNivelStructura_Tip_Categorie & " AS TipCumulat, " & sqlUnions & " AS CategorieRaport" & vbCrLf & _
                                "FROM         (" & sqlFisierLink & ") AS qFisier" & vbCrLf & _
                                "ORDER BY qFisier.Pozitie"

        _dtFisiere.Clear()
        utilDB.FillDataTable(sqlString, _dtFisiere)

        ' Every row arrives with NumarFisiere 0, so the "NumarFisiere>0" filter hides them all
        ' until that count is raised in the bound table.
        dvwFisiere.Table = _dtFisiere
        dvwFisiere.Sort = "Pozitie"
        dvwFisiere.RowFilter = "NumarFisiere>0"

        dgvFisiere.DataSource = dvwFisiere

        setCheckedGridFisiere()
    End Sub

    ''' <summary>
    ''' Turns plain suffixes into quoted literals appended to Denumire and DescriereAlternativa. The
    ''' suffixes go between single quotes as they are. The level is passed as a string, so an enum
    ''' argument becomes its numeric text. Example: getSqls("r", "", level, "4,5") yields
    ''' Denumire+'r' AS Denumire and DescriereAlternativa+'' AS Descriere.
    ''' </summary>
    Private Shared Function getSqls(ByVal sufixDenumire As String, ByVal sufixDescriere As String, ByVal selectNivelStructura As String, ByVal coduriFisiere As String) As String
        Return getSqlsDetaliat("Denumire+'" & sufixDenumire & "'", "DescriereAlternativa+'" & sufixDescriere & "'", selectNivelStructura, coduriFisiere)
    End Function

    ''' <summary>
    ''' Emits one SELECT over Fisier restricted to TipFisier=0 and the given codes, with the level
    ''' as a constant NivelStructura. Every branch produces the same columns in the same order,
    ''' which the UNION ALL chains require.
    ''' </summary>
    Private Shared Function getSqlsDetaliat(ByVal expresieDenumire As String, ByVal expresieDescriere As String, ByVal selectNivelStructura As String, ByVal coduriFisiere As String) As String
        Return "SELECT codFisier, CuloareFont, " & expresieDenumire & " AS Denumire, " & expresieDescriere & " AS Descriere, Extensie, Pozitie , TipFisier,  CAST (0 AS Bit) AS Selectat, 0 AS NumarFisiere, " & selectNivelStructura & " AS NivelStructura, " & _
                "'' AS TipRaport, '' AS TipCumulat, 0 AS OrdineButonTipRaport " & _
                "FROM Fisier WHERE TipFisier=0  AND codFisier  IN(" & coduriFisiere & ") "
    End Function

#Region "Fisiere Existente"
    ''' <summary>
    ''' Ten branches: five decont levels for devize with the decont file codes, then the same five
    ''' for equipment with the list file codes. UNION ALL keeps each branch's rows, so a file
    ''' appears once per level, and the last branch carries no trailing separator.
    ''' </summary>
    Private Function getSqlsFillRapoarteDecont() As String
        Dim sqlString As String = String.Empty

        sqlString += getSqls("r", "", enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("nr", "", enum_NivelStructuri.DecontDeviz_Note_de_Renuntare, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("ncs", "", enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("sp", "", enum_NivelStructuri.DecontDeviz_Situatie_de_plata, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("rr", "", enum_NivelStructuri.DecontDeviz_Rest_de_Realizat, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf

        ' The equipment half repeats the suffix order of the deviz half with the equipment file
        ' codes.
        sqlString += getSqls("r", "", enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate, inCoduriFisiereListeEchipamente)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("nr", "", enum_NivelStructuri.DecontEchipament_Note_de_Renuntare, inCoduriFisiereListeEchipamente)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("ncs", "", enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara, inCoduriFisiereListeEchipamente)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("sp", "", enum_NivelStructuri.DecontEchipament_Situatie_de_plata, inCoduriFisiereListeEchipamente)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("rr", "", enum_NivelStructuri.DecontEchipament_Rest_de_Realizat, inCoduriFisiereListeEchipamente)

        Return sqlString
    End Function

    ''' <summary>
    ''' Six branches: file 49 at capitol level with no suffix, then the five cumulative investment
    ''' decont levels, each with a suffix ending in "_csp".
    ''' </summary>
    Private Function getSqlsFillRapoarteCSP() As String
        Dim sqlString As String = String.Empty

        sqlString += getSqls("", "", enum_NivelStructuri.capitol, "49")

        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("r_csp", "", enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("nr_csp", "", enum_NivelStructuri.DecontInvestitie_Note_de_Renuntare_Cumulat, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("ncs_csp", "", enum_NivelStructuri.DecontInvestitie_Note_de_Comanda_Suplimentara_Cumulat, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("sp_csp", "", enum_NivelStructuri.DecontInvestitie_Situatie_de_plata_Cumulat, inCoduriFisiereDecont)
        sqlString += vbCrLf & " UNION ALL " & vbCrLf
        sqlString += getSqls("rr_csp", "", enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat, inCoduriFisiereDecont)

        Return sqlString
    End Function

#End Region

    ' Liste Constante

    Private Const inCoduriFisiereDecont As String = "4,5,6,7,8,9,33,44,45,47,58,59"
    ''' <summary>
    ''' Together with the decont list above, these are the code lists passed to getSqls;
    ''' equipment-level branches use only these four files.
    ''' </summary>
    Private Const inCoduriFisiereListeEchipamente As String = "10,11,34,35"
    ''' <summary>
    ''' Appends the fixed choices to the lookup lists in the order shown. Nothing is cleared first,
    ''' so a second call duplicates every entry. Centralizatoare goes into both the cumulative-kind
    ''' list and the category list.
    ''' </summary>
    Private Sub incarcareListeConstante()
        listaTipuriRapoarte.Add(NC)
        listaTipuriRapoarte.Add(CO)
        listaTipuriRapoarte.Add(CP)
        listaTipuriRapoarte.Add(SP)
        listaTipuriRapoarte.Add(R)
        listaTipuriRapoarte.Add(NCS)
        listaTipuriRapoarte.Add(NR)
        listaTipuriRapoarte.Add(RR)

        listaTipuriCumulate.Add(Defalcat)
        listaTipuriCumulate.Add(Cumulat)
        listaTipuriCumulate.Add(Centralizatoare)

        listaCategoriiRapoarte.Add(C1C4C11F3F6DPU)
        listaCategoriiRapoarte.Add(Centralizatoare)
        listaCategoriiRapoarte.Add(RapoarteGarneto)

        listaModule.Add(OFF)
        listaModule.Add(DEC)
    End Sub

End Class
