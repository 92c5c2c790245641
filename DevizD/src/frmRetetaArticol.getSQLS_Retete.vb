' Builds SQL for a form that shows resource rows with one quantity column per selected variant,
' and keeps that form's grid, chart panel and summary rows in step. getSQLS_Retete gathers, for
' one resource kind, each resource and position used by any listed variant, then left-joins each
' variant's quantity onto that set; getSqls_RetetaDeviz reads comparable rows for one nesting
' level from the query that utilEdDev.getSQLSCorpDeviz returns. Load only starts Timer1, and its
' first tick switches the timer off before calling MySetup, so setup runs once, after Load has
' returned. The chart panel is sized from the grid's frozen and non-frozen column widths, and
' calculareGreutateOreValoare fills weight, hours and price rows that checkAddRandSpecial finds or
' creates.
Option Compare Text

Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB

Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

#Region "Variabile globale"
#End Region

    ''' <summary>
    ''' Returns one SELECT whose column names and order are the same for all five resource kinds:
    ''' Tip, PozitieTip, PozitieOriginal, CodResursa, CodSursa, Pozitie, codEx, Denumire, UM,
    ''' Greutate, the four list columns, then one Cantitate&lt;code&gt; column per variant in the
    ''' order given. coduriVariante must be a comma-separated list of numeric codes, because each
    ''' trimmed code is written unquoted into WHERE clauses and into column and alias names. An
    ''' empty list produces a column named just Cantitate and a WHERE with no value.
    ''' </summary>
    Private Function getSQLS_Retete(ByVal tip As GarneTo.Utilitare.enum_TipResursaSelectat, _
                                     ByVal coduriVariante As String) As String
        Dim res As String = ""

        ' creareMaterialeReteta accumulates the nested FROM expression and creareCampuri the
        ' per-variant column list. creareJoinReteta first holds each variant's subquery and
        ' finally the whole statement; it starts empty, so an unmatched tip returns an empty
        ' string.
        Dim creareMaterialeReteta, creareJoinReteta, creareCampuri As String
        creareJoinReteta = ""
        Select Case tip
            Case GarneTo.Utilitare.enum_TipResursaSelectat.Materiale
                ' Base derived table: the IN filter plus GROUP BY yields one row per material and
                ' Pozitie found in any listed variant, so a material used by several variants at
                ' the same position appears once. Tip is 1 and PozitieTip is 10. Each IIf here has
                ' a True condition, so Pozitie is always both selected and grouped. Greutate has
                ' to be grouped because it is selected, and a NULL weight becomes 0.
                Dim numeMaterialeReteta As String = "(  SELECT 1 AS Tip, " & 10 & " AS PozitieTip, Link_Variante_Material.CodMaterial, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Material.Pozitie, " & vbNewLine, "0 AS Pozitie, ").ToString & _
                    "       MaterialTehnologic.codEx, MaterialTehnologic.Denumire, MaterialTehnologic.UM, ISNULL(MaterialTehnologic.Greutate, 0) AS Greutate, " & vbNewLine & _
                    "       NULL AS DenumireLista, NULL AS FiltruUM, NULL AS FiltruResurse, NULL AS PozitieImplicit" & vbNewLine & _
                    "   FROM Link_Variante_Material INNER JOIN" & vbNewLine & _
                    "       MaterialTehnologic ON Link_Variante_Material.CodMaterial = MaterialTehnologic.codMaterial" & vbNewLine & _
                    "   WHERE (Link_Variante_Material.codVarianta IN (" & coduriVariante & "))" & vbNewLine & _
                    "   GROUP BY Link_Variante_Material.CodMaterial, MaterialTehnologic.Greutate, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Material.Pozitie, " & vbNewLine, "").ToString & _
                    "       MaterialTehnologic.codEx, MaterialTehnologic.Denumire, MaterialTehnologic.UM" & vbNewLine & _
                    ") AS MaterialeReteta"
                Dim codVarianta As String
                Dim variante() As String

                creareCampuri = ""
                creareMaterialeReteta = numeMaterialeReteta

                ' Example: "3, 7" splits into "3" and " 7"; the Trim below turns the second into
                ' "7", which matters because the code becomes part of alias and column names.
                variante = coduriVariante.Split(",")

                For Each codVarianta In variante
                    codVarianta = codVarianta.Trim

                    ' Per-variant subquery: only this variant's link rows, with its quantity
                    ' renamed Cantitate<code> so columns from different variants do not collide,
                    ' e.g. Cantitate3 under the alias Reteta3.
                    creareJoinReteta = "(  SELECT Link_Variante_Material.Pozitie, Link_Variante_Material.codMaterial, " & vbNewLine & _
                        "       Link_Variante_Material.Cantitate AS Cantitate" & codVarianta & vbNewLine & _
                        "   FROM Link_Variante_Material " & vbNewLine & _
                        "   WHERE codVarianta=" & codVarianta & vbNewLine & _
                        ") AS Reteta" & codVarianta

                    ' Each pass wraps everything built so far in a new LEFT JOIN, matching on both
                    ' material and Pozitie. For "3, 7" the result is ((MaterialeReteta LEFT JOIN
                    ' Reteta3 ON ...) LEFT JOIN Reteta7 ON ...), and a material missing from
                    ' variant 7 keeps its row with Cantitate7 NULL. Matching on Pozitie as well
                    ' keeps the same material at two positions as two separate rows.
                    creareMaterialeReteta = "(" & creareMaterialeReteta & " LEFT JOIN " & creareJoinReteta & " ON " & _
                    "Reteta" & codVarianta & ".codMaterial=MaterialeReteta.codMaterial" & _
                    IIf(True, vbNewLine & "   AND Reteta" & codVarianta & ".Pozitie=MaterialeReteta.Pozitie", "").ToString & ")"

                    ' Each name gets a leading comma so the list can follow PozitieImplicit
                    ' directly in the final SELECT; for "3, 7" it ends as ", Cantitate3,
                    ' Cantitate7".
                    creareCampuri = creareCampuri & ", Cantitate" & codVarianta
                Next

                ' Final statement: the resource code is exposed as both CodResursa and CodSursa,
                ' and PozitieOriginal is always 0. creareJoinReteta is reused to hold the
                ' statement because the loop no longer needs the per-variant subquery.
                creareJoinReteta = "SELECT MaterialeReteta.Tip, MaterialeReteta.PozitieTip, 0 AS PozitieOriginal, MaterialeReteta.CodMaterial AS CodResursa, MaterialeReteta.CodMaterial AS CodSursa, MaterialeReteta.Pozitie, MaterialeReteta.codEx, " & vbNewLine & _
                    "       MaterialeReteta.Denumire, MaterialeReteta.UM, MaterialeReteta.Greutate, " & vbNewLine & _
                    "       MaterialeReteta.DenumireLista, MaterialeReteta.FiltruUM, MaterialeReteta.FiltruResurse, MaterialeReteta.PozitieImplicit" & vbNewLine & _
                    "       " & creareCampuri & "  FROM " & creareMaterialeReteta
            Case GarneTo.Utilitare.enum_TipResursaSelectat.Manopera
                ' Same construction as the materials branch, with Tip 2 and PozitieTip 20. This
                ' subquery has no weight, so the final SELECT supplies Greutate as a float 0 to
                ' keep the shared column layout.
                Dim numeManoperaReteta As String = "(  SELECT 2 AS Tip, " & 20 & " AS PozitieTip, Link_Variante_Manopera.CodManopera, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Manopera.Pozitie, " & vbNewLine, "0 AS Pozitie, ").ToString & _
                    "       Manopera.codEx, Manopera.Denumire, Manopera.UM, " & vbNewLine & _
                    "       NULL AS DenumireLista, NULL AS FiltruUM, NULL AS FiltruResurse, NULL AS PozitieImplicit" & vbNewLine & _
                    "   FROM Link_Variante_Manopera INNER JOIN" & vbNewLine & _
                    "       Manopera ON Link_Variante_Manopera.CodManopera = Manopera.codManopera" & vbNewLine & _
                    "   WHERE (Link_Variante_Manopera.codVarianta IN (" & coduriVariante & "))" & vbNewLine & _
                    "   GROUP BY Link_Variante_Manopera.CodManopera, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Manopera.Pozitie, " & vbNewLine, "").ToString & _
                    "       Manopera.codEx, Manopera.Denumire, Manopera.UM" & vbNewLine & _
                    ") AS ManoperaReteta"
                Dim codVarianta As String
                Dim variante() As String

                creareCampuri = ""
                creareMaterialeReteta = numeManoperaReteta

                variante = coduriVariante.Split(",")

                For Each codVarianta In variante
                    codVarianta = codVarianta.Trim

                    creareJoinReteta = "(  SELECT Link_Variante_Manopera.Pozitie, Link_Variante_Manopera.codManopera, " & vbNewLine & _
                        "       Link_Variante_Manopera.Cantitate AS Cantitate" & codVarianta & vbNewLine & _
                        "   FROM Link_Variante_Manopera " & vbNewLine & _
                        "   WHERE codVarianta=" & codVarianta & vbNewLine & _
                        ") AS Reteta" & codVarianta

                    creareMaterialeReteta = "(" & creareMaterialeReteta & " LEFT JOIN " & creareJoinReteta & " ON " & _
                    "Reteta" & codVarianta & ".codManopera=ManoperaReteta.codManopera " & vbNewLine & _
                    IIf(True, vbNewLine & "   AND Reteta" & codVarianta & ".Pozitie=ManoperaReteta.Pozitie", "").ToString & ")"

                    creareCampuri = creareCampuri & ", Cantitate" & codVarianta
                Next

                creareJoinReteta = "SELECT ManoperaReteta.Tip, ManoperaReteta.PozitieTip, 0 AS PozitieOriginal, ManoperaReteta.CodManopera AS CodResursa, ManoperaReteta.CodManopera AS CodSursa, ManoperaReteta.Pozitie, ManoperaReteta.codEx, " & vbNewLine & _
                    "       ManoperaReteta.Denumire, ManoperaReteta.UM, CAST(0 AS Float) AS Greutate, " & vbNewLine & _
                    "       ManoperaReteta.DenumireLista, ManoperaReteta.FiltruUM, ManoperaReteta.FiltruResurse, ManoperaReteta.PozitieImplicit" & vbNewLine & _
                    "       " & creareCampuri & "  FROM " & creareMaterialeReteta
            Case GarneTo.Utilitare.enum_TipResursaSelectat.Utilaj
                ' Utilaj branch: Tip 3 and PozitieTip 30, joined on CodUtilaj and Pozitie, with
                ' Greutate again supplied as a float 0.
                Dim numeUtilajReteta As String = "(  SELECT 3 AS Tip, " & 30 & " AS PozitieTip, Link_Variante_Utilaj.CodUtilaj, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Utilaj.Pozitie, " & vbNewLine, "0 AS Pozitie, ").ToString & _
                    "       Utilaj.codEx, Utilaj.Denumire, Utilaj.UM, " & vbNewLine & _
                    "       NULL AS DenumireLista, NULL AS FiltruUM, NULL AS FiltruResurse, NULL AS PozitieImplicit" & vbNewLine & _
                    "   FROM Link_Variante_Utilaj INNER JOIN" & vbNewLine & _
                    "       Utilaj ON Link_Variante_Utilaj.CodUtilaj = Utilaj.codUtilaj" & vbNewLine & _
                    "   WHERE (Link_Variante_Utilaj.codVarianta IN (" & coduriVariante & "))" & vbNewLine & _
                    "   GROUP BY Link_Variante_Utilaj.CodUtilaj, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Utilaj.Pozitie, " & vbNewLine, "").ToString & _
                    "       Utilaj.codEx, Utilaj.Denumire, Utilaj.UM" & vbNewLine & _
                    ") AS UtilajReteta"

                Dim codVarianta As String
                Dim variante() As String

                creareCampuri = ""
                creareMaterialeReteta = numeUtilajReteta

                variante = coduriVariante.Split(",")

                For Each codVarianta In variante
                    codVarianta = codVarianta.Trim

                    creareJoinReteta = "(  SELECT Link_Variante_Utilaj.Pozitie, Link_Variante_Utilaj.CodUtilaj, " & vbNewLine & _
                        "       Link_Variante_Utilaj.Cantitate AS Cantitate" & codVarianta & vbNewLine & _
                        "   FROM Link_Variante_Utilaj " & vbNewLine & _
                        "   WHERE codVarianta=" & codVarianta & vbNewLine & _
                        ") AS Reteta" & codVarianta

                    creareMaterialeReteta = "(" & creareMaterialeReteta & " LEFT JOIN " & creareJoinReteta & " ON " & _
                    "Reteta" & codVarianta & ".CodUtilaj=UtilajReteta.CodUtilaj " & vbNewLine & _
                    IIf(True, vbNewLine & "   AND Reteta" & codVarianta & ".Pozitie=UtilajReteta.Pozitie", "").ToString & ")"

                    creareCampuri = creareCampuri & ", Cantitate" & codVarianta
                Next

                creareJoinReteta = "SELECT UtilajReteta.Tip, UtilajReteta.PozitieTip, 0 AS PozitieOriginal, UtilajReteta.CodUtilaj AS CodResursa, UtilajReteta.CodUtilaj AS CodSursa, UtilajReteta.Pozitie, UtilajReteta.codEx, " & vbNewLine & _
                    "       UtilajReteta.Denumire, UtilajReteta.UM, CAST(0 AS Float) AS Greutate, " & vbNewLine & _
                    "       UtilajReteta.DenumireLista, UtilajReteta.FiltruUM, UtilajReteta.FiltruResurse, UtilajReteta.PozitieImplicit" & vbNewLine & _
                    "       " & creareCampuri & "  FROM " & creareMaterialeReteta

            Case GarneTo.Utilitare.enum_TipResursaSelectat.Transport
                ' Transport branch: Tip 4 and PozitieTip 40, joined on CodTransport and Pozitie;
                ' otherwise built like the manopera branch.
                Dim numeTransportReteta As String = "(  SELECT 4 AS Tip, " & 40 & " AS PozitieTip, Link_Variante_Transport.CodTransport, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Transport.Pozitie, " & vbNewLine, "0 AS Pozitie, ").ToString & _
                    "       Transport.codEx, Transport.Denumire, Transport.UM, " & vbNewLine & _
                    "       NULL AS DenumireLista, NULL AS FiltruUM, NULL AS FiltruResurse, NULL AS PozitieImplicit" & vbNewLine & _
                    "   FROM Link_Variante_Transport INNER JOIN" & vbNewLine & _
                    "       Transport ON Link_Variante_Transport.CodTransport = Transport.codTransport" & vbNewLine & _
                    "   WHERE (Link_Variante_Transport.codVarianta IN (" & coduriVariante & "))" & vbNewLine & _
                    "   GROUP BY Link_Variante_Transport.CodTransport, " & vbNewLine & _
                    IIf(True, "       Link_Variante_Transport.Pozitie, " & vbNewLine, "").ToString & _
                    "       Transport.codEx, Transport.Denumire, Transport.UM" & vbNewLine & _
                    ") AS TransportReteta"

                Dim codVarianta As String
                Dim variante() As String

                creareCampuri = ""
                creareMaterialeReteta = numeTransportReteta

                variante = coduriVariante.Split(",")

                For Each codVarianta In variante
                    codVarianta = codVarianta.Trim
                    creareJoinReteta = "(  SELECT Link_Variante_Transport.Pozitie, Link_Variante_Transport.CodTransport, " & vbNewLine & _
                        "       Link_Variante_Transport.Cantitate AS Cantitate" & codVarianta & vbNewLine & _
                        "   FROM Link_Variante_Transport " & vbNewLine & _
                        "   WHERE codVarianta=" & codVarianta & vbNewLine & _
                        ") AS Reteta" & codVarianta

                    creareMaterialeReteta = "(" & creareMaterialeReteta & " LEFT JOIN " & creareJoinReteta & " ON " & _
                    "Reteta" & codVarianta & ".CodTransport=TransportReteta.CodTransport " & vbNewLine & _
                    IIf(True, vbNewLine & "   AND Reteta" & codVarianta & ".Pozitie=TransportReteta.Pozitie", "").ToString & ")"

                    creareCampuri = creareCampuri & ", Cantitate" & codVarianta
                Next

                creareJoinReteta = "SELECT TransportReteta.Tip, TransportReteta.PozitieTip, 0 AS PozitieOriginal, TransportReteta.CodTransport AS CodResursa, TransportReteta.CodTransport AS CodSursa, TransportReteta.Pozitie, TransportReteta.codEx, " & vbNewLine & _
                    "       TransportReteta.Denumire, TransportReteta.UM, CAST(0 AS Float) AS Greutate, " & vbNewLine & _
                    "       TransportReteta.DenumireLista, TransportReteta.FiltruUM, TransportReteta.FiltruResurse, TransportReteta.PozitieImplicit" & vbNewLine & _
                    "       " & creareCampuri & "  FROM " & creareMaterialeReteta
            Case GarneTo.Utilitare.enum_TipResursaSelectat.ListaResurse
                ' Here PozitieTip depends on each list's own Tip. A Tip of 1 gives 5 and a Tip of
                ' 3 gives 25, while any other value matches no WHEN and leaves PozitieTip NULL.
                ' ListaResurse.Tip is grouped because the CASE reads it. The four list columns
                ' come from the link table and are grouped too, so one list at one position yields
                ' several rows if those columns differ between variants.
                Dim numeListaResurseReteta As String = "(  SELECT 5 AS Tip, " & vbNewLine & _
                    "CASE ListaResurse.Tip" & vbNewLine & _
                    vbTab & "WHEN 1 then " & 5 & vbNewLine & _
                    vbTab & "WHEN 3 then " & 25 & vbNewLine & _
                    "END" & vbNewLine & _
                    "AS PozitieTip, " & vbNewLine & _
                    "Link_Variante_ListaResurse.CodListaResurse, " & vbNewLine & _
                    IIf(True, "       Link_Variante_ListaResurse.Pozitie, " & vbNewLine, "0 AS Pozitie, ").ToString & _
                    "       ListaResurse.codEx, ListaResurse.Denumire, ListaResurse.UM, " & vbNewLine & _
                    "       Link_Variante_ListaResurse.DenumireLista, Link_Variante_ListaResurse.FiltruUM, Link_Variante_ListaResurse.FiltruResurse, Link_Variante_ListaResurse.PozitieImplicit" & vbNewLine & _
                    "   FROM Link_Variante_ListaResurse INNER JOIN" & vbNewLine & _
                    "       ListaResurse ON Link_Variante_ListaResurse.CodListaResurse = ListaResurse.codListaResurse" & vbNewLine & _
                    "   WHERE (Link_Variante_ListaResurse.codVarianta IN (" & coduriVariante & "))" & vbNewLine & _
                    "   GROUP BY ListaResurse.Tip, Link_Variante_ListaResurse.CodListaResurse, " & vbNewLine & _
                    IIf(True, "       Link_Variante_ListaResurse.Pozitie, " & vbNewLine, "").ToString & _
                    "       ListaResurse.codEx, ListaResurse.Denumire, ListaResurse.UM, " & vbNewLine & _
                    "       Link_Variante_ListaResurse.DenumireLista, Link_Variante_ListaResurse.FiltruUM, Link_Variante_ListaResurse.FiltruResurse, Link_Variante_ListaResurse.PozitieImplicit" & vbNewLine & _
                    ") AS ListaResurseReteta"

                Dim codVarianta As String
                Dim variante() As String

                creareCampuri = ""
                creareMaterialeReteta = numeListaResurseReteta

                variante = coduriVariante.Split(",")

                For Each codVarianta In variante
                    codVarianta = codVarianta.Trim
                    creareJoinReteta = "(  SELECT Link_Variante_ListaResurse.Pozitie, Link_Variante_ListaResurse.CodListaResurse, " & vbNewLine & _
                        "       Link_Variante_ListaResurse.Cantitate AS Cantitate" & codVarianta & vbNewLine & _
                        "   FROM Link_Variante_ListaResurse " & vbNewLine & _
                        "   WHERE codVarianta=" & codVarianta & vbNewLine & _
                        ") AS Reteta" & codVarianta

                    creareMaterialeReteta = "(" & creareMaterialeReteta & " LEFT JOIN " & creareJoinReteta & " ON " & _
                    "Reteta" & codVarianta & ".CodListaResurse=ListaResurseReteta.CodListaResurse " & vbNewLine & _
                    IIf(True, vbNewLine & "   AND Reteta" & codVarianta & ".Pozitie=ListaResurseReteta.Pozitie", "").ToString & ")"

                    creareCampuri = creareCampuri & ", Cantitate" & codVarianta
                Next

                ' Unlike the other branches, the four list columns carry real values here, taken
                ' from the base table rather than from the per-variant joins.
                creareJoinReteta = "SELECT ListaResurseReteta.Tip, ListaResurseReteta.PozitieTip, 0 AS PozitieOriginal, ListaResurseReteta.CodListaResurse AS CodResursa, ListaResurseReteta.CodListaResurse AS CodSursa, ListaResurseReteta.Pozitie, ListaResurseReteta.codEx, " & vbNewLine & _
                    "       ListaResurseReteta.Denumire, ListaResurseReteta.UM, CAST(0 AS Float) AS Greutate, " & vbNewLine & _
                    "       ListaResurseReteta.DenumireLista, ListaResurseReteta.FiltruUM, ListaResurseReteta.FiltruResurse, ListaResurseReteta.PozitieImplicit" & vbNewLine & _
                    "       " & creareCampuri & "  FROM " & creareMaterialeReteta

        End Select
        ' When tip is none of the five handled values, creareJoinReteta is still empty here.
        res = creareJoinReteta
        Return res
    End Function

    ''' <summary>
    ''' Returns resource rows from one level of the body query given by utilEdDev.getSQLSCorpDeviz,
    ''' shaped like getSQLS_Retete's output but with a single Cantitate column. It also adds
    ''' codDeviz, PozitieInDeviz, codGrupResursa, codResursa, Sursa, codSursa and codLista. The
    ''' level number picks which Poz_, CR_ and Cnt_ columns are read, so nivel must be at least 1.
    ''' </summary>
    Friend Shared Function getSqls_RetetaDeviz(ByVal codDeviz As String, codGrupResursa As String, ByVal nivel As Long, ByVal pozitiiInDeviz As String) As String
        Dim sqlsDeviz As String

        ' Example with nivel 2: PozitieInDeviz is Poz_1, codGrupResursa is CR_1, Pozitie is Poz_2
        ' and Cantitate is Cnt_2, and rows are kept only when CR_1 is in codGrupResursa.
        ' PozitieTip is Tip*10, so Tip 2 gives 20. The filter keeps Sursa 'R' or 'L', drops Tip 0
        ' and limits Poz_0 to pozitiiInDeviz; both list arguments go into IN clauses as given.
        sqlsDeviz = "   SELECT CD.Tip, CD.Tip*10 AS PozitieTip, CAST(0 AS BIGINT) AS PozitieOriginal, CD.codDeviz, CD.Poz_" & (nivel - 1) & " AS PozitieInDeviz, CD.CR_" & (nivel - 1) & " AS codGrupResursa, CD.codResursa, CD.Poz_" & nivel & " AS Pozitie, " & vbNewLine & _
                "       LTRIM(RTRIM(CD.Simbol)) AS codEx, LTRIM(RTRIM(CD.DenumireAlternativa)) AS Denumire, CD.UM, ISNULL(CD.Greutate_Reteta, CAST (0 AS FLOAT)) AS Greutate, CD.Cnt_" & nivel & " AS Cantitate, " & vbNewLine & _
                "       NULL AS DenumireLista, NULL AS FiltruUM, NULL AS FiltruResurse, NULL AS PozitieImplicit, CD.Sursa, CD.codSursa, CD.codLista" & vbNewLine & _
                "   FROM (" & GarneTo.Utilitare.utilEdDev.getSQLSCorpDeviz(codDeviz, "", "NULL", "") & ") AS CD" & vbNewLine & _
                "   WHERE CD.CR_" & (nivel - 1) & " IN (" & codGrupResursa & ")" & vbNewLine & _
                "       AND Sursa IN ('R', 'L') AND CD.Tip<>0 AND Poz_0 IN (" & pozitiiInDeviz & ")"
        Return sqlsDeviz
    End Function

    ''' <summary>
    ''' Records the panel's starting Left before anything moves it. repozitionareChart measures
    ''' every later shift from this value, so running it before this line would use the wrong
    ''' baseline. The chart is made as wide as the visible non-frozen columns.
    ''' </summary>
    Private Sub PozitionareInitialaChart()
        InitialStanga = panGrafic.Left
        Chart1.Width = DimensiuneColoaneNonFrozen
        repozitionareChart()
    End Sub

    Private Sub repozitionareChart()
        Dim pozitieStanga As Integer

        ' The panel's left edge goes after the row headers and frozen columns, pulled back by the
        ' chart's MinimumScalePosition so the plot area lines up rather than the chart edge. The
        ' panel is then narrowed by exactly how far it moved right. Example: headers 40, frozen
        ' 200 and MinimumScalePosition 10 give 230; with InitialStanga 12 the panel becomes
        ' cpGrafic.Width minus 218.
        pozitieStanga = dgvReteta.RowHeadersWidth + DimensiuneColoaneFrozen - Chart1.XAxis.Scale.MinimumScalePosition
        panGrafic.Width = cpGrafic.Width - (pozitieStanga - InitialStanga)
        panGrafic.Left = pozitieStanga
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first so this setup runs on a single tick only. Because Load
        ' is what enables it, MySetup runs after the form has finished loading.
        Me.Timer1.Enabled = False
        Me.MySetup()
        ' Paste availability, hidden variants and AmCeSalva set to False are applied after
        ' MySetup, so MySetup's own changes do not override them.
        Me.tsbtnPaste.Enabled = _EnablePaste
        Me.VizibilVariante = False
        Me.AmCeSalva = False
    End Sub

    Private Sub frmRetetaArticol_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Removes this form from listaEditoareRereta once it is disposed, so the list holds no
        ' disposed instances.
        If listaEditoareRereta.Contains(Me) Then
            listaEditoareRereta.Remove(Me)
        End If
    End Sub

    Private Sub frmRetetaArticol_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' On close, calls fillCorpDeviz(False, "") on _frmDev when one is set; when _frmDev is
        ' Nothing, closing triggers nothing further.
        If Not IsNothing(_frmDev) Then
            _frmDev.fillCorpDeviz(False, "")
        End If
    End Sub

    Private Sub frmRetetaArticol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only sets the zoom text and starts Timer1; the actual setup waits for the timer's first
        ' tick.
        Me.tsCmbZoom.Text = "100%"
        Me.Timer1.Enabled = True
    End Sub

    Private Sub btnReinitializare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReinitializare.Click
        ' Reruns MySetup under a wait cursor and hides the variants again, as the first timer tick
        ' does, but leaves paste state and AmCeSalva untouched.
        Me.Cursor = Cursors.WaitCursor
        Me.MySetup()
        Me.VizibilVariante = False
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub dgvVarianteVizibile_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvVarianteVizibile.CellMouseClick
        Dim colonaNume As String
        Dim idVarianta As String
        Dim randVarianta As DataRow

        ' Reads the grid's current cell rather than e and compares the bound property name in
        ' lower case, so only clicks in the column bound to vizibil toggle anything.
        colonaNume = dgvVarianteVizibile.Columns(CType(sender, DataGridView).CurrentCell.ColumnIndex).DataPropertyName.ToLower
        If colonaNume = "vizibil" Then
            ' Column 0 of the clicked row must hold the variant code. It is placed unquoted into
            ' the filter, so it must be numeric, and the (0) index needs a matching row in
            ' _dtVariante. The flag is flipped in the DataTable, not in the cell.
            idVarianta = dgvVarianteVizibile.Item(0, CType(sender, DataGridView).CurrentCell.RowIndex).Value.ToString
            randVarianta = Me._dtVariante.Select("codvarianta=" & idVarianta)(0)
            randVarianta("vizibil") = Not CBool(randVarianta.Item("vizibil"))
        End If
    End Sub

    Private Sub dgvVarianteVizibile_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvVarianteVizibile.CellValidating
        Dim index As Integer
        Dim valoareNoua As GarneTo.Utilitare.Validare.RaspunsNumeric
        Dim raspunsMsgBox As DialogResult

        index = e.ColumnIndex
        ' Only edits in the dgcolNumarPuncte column are checked; other columns pass unchanged.
        If index = dgvVarianteVizibile.Columns(Me.dgcolNumarPuncte.Name).Index Then
            valoareNoua = GarneTo.Utilitare.Validare.isDecimal(e.FormattedValue.ToString)
            ' numeric, Intreg and peste_2_zecimale are all accepted as typed, since their cases
            ' leave e.Cancel False.
            Select Case valoareNoua
                Case GarneTo.Utilitare.Validare.RaspunsNumeric.numeric
                Case GarneTo.Utilitare.Validare.RaspunsNumeric.Intreg
                Case GarneTo.Utilitare.Validare.RaspunsNumeric.peste_2_zecimale
                Case GarneTo.Utilitare.Validare.RaspunsNumeric.nedefinit
                    ' For input that cannot be read as a number, Retry cancels validation so focus
                    ' stays in the cell for another try. Cancel discards the edit and restores the
                    ' previous value.
                    raspunsMsgBox = MessageBox.Show("Introduceti valori numerice", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
                    Select Case raspunsMsgBox
                        Case Windows.Forms.DialogResult.Retry
                            e.Cancel = True
                        Case Windows.Forms.DialogResult.Cancel
                            dgvVarianteVizibile.CancelEdit()
                        Case Windows.Forms.DialogResult.Abort
                        Case Else
                    End Select
                ' A result of nimic discards the edit without asking and puts the previous value
                ' back.
                Case GarneTo.Utilitare.Validare.RaspunsNumeric.nimic
                    dgvVarianteVizibile.CancelEdit()
            End Select
        End If
    End Sub

    Private Sub dgvVarianteVizibile_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvVarianteVizibile.MouseDown
        GarneTo.Utilitare.utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    ''' <summary>
    ''' Sums the widths of visible frozen columns in dgvReteta; hidden frozen columns add nothing.
    ''' Added to the row header width, it gives where the unfrozen content starts.
    ''' </summary>
    Private ReadOnly Property DimensiuneColoaneFrozen() As Integer
        Get
            Dim dim1 As Integer
            Dim col As DataGridViewColumn

            For Each col In dgvReteta.Columns
                If col.Visible AndAlso col.Frozen Then
                    dim1 += col.Width
                End If
            Next
            Return dim1
        End Get
    End Property
    Private ReadOnly Property DimensiuneColoaneNonFrozen() As Integer
        Get
            Dim dim1, i As Integer
            Dim col As DataGridViewColumn

            ' Walks columns from the last index backwards, summing visible widths, and stops at
            ' the first frozen one. Columns before that frozen column are not counted even if they
            ' are unfrozen, and with no frozen column every visible column is summed.
            For i = dgvReteta.ColumnCount - 1 To 0 Step -1
                col = dgvReteta.Columns(i)
                If col.Frozen Then Exit For
                If col.Visible Then
                    dim1 += col.Width
                End If
            Next
            Return dim1
        End Get
    End Property

    ''' <summary>
    ''' Integer.MaxValue, which checkAddRandSpecial writes into Pozitie and Tip of the summary rows
    ''' it creates. This puts their Tip far above the values 1 to 5 that the queries above give real
    ''' rows.
    ''' </summary>
    Public Shared ReadOnly Property valoareDefaultGreutateOre() As Integer
        Get
            Return Integer.MaxValue
        End Get
    End Property

    ''' <summary>
    ''' Fills the weight, hours and price rows for every column whose name starts with cantitate, in
    ''' any case. Weight sums quantity times Greutate over material rows, hours sums the quantities
    ''' of manopera rows, and other resource kinds add nothing. Example for Cantitate3: materials 2
    ''' × 1.5 and 5 × 0.4 give 5, and manopera 4 and 1.5 give 5.5.
    ''' </summary>
    Private Sub calculareGreutateOreValoare(ByRef dt As DataTable)
        ' The three summary rows are fetched or created first, so they already exist in dt when
        ' the Select below runs.
        Dim randGreutate As DataRow = checkAddRandSpecial(dt, PozitieTip.GreutateMat, "Greutate materiale", "kg")
        Dim randOre As DataRow = checkAddRandSpecial(dt, PozitieTip.OreMan, "Ore manopera", "ora")
        Dim randPret As DataRow = checkAddRandSpecial(dt, PozitieTip.PretArticol, "Pret / um", "lei")
        Dim randuriResurse() As DataRow
        Dim col As DataColumn
        Dim codVarianta As String
        Dim greutate, ore As Decimal
        Dim rand As DataRow

        ' Rows with PozitieTip 70, 80 or 90 are left out of the sums. The array is taken once and
        ' reused for every quantity column.
        randuriResurse = dt.Select("PozitieTip NOT IN (" & 70 & ", " & 80 & ", " & 90 & ")")

        For Each col In dt.Columns
            If col.ColumnName.ToLower.StartsWith("cantitate") Then
                greutate = 0D
                ore = 0D
                For Each rand In randuriResurse
                    Select Case CType(rand("Tip"), GarneTo.Utilitare.enum_TipResursaSelectat)
                        Case GarneTo.Utilitare.enum_TipResursaSelectat.Materiale
                            greutate += getDecimalValue(rand(col.ColumnName)) * getDecimalValue(rand("Greutate"))
                        Case GarneTo.Utilitare.enum_TipResursaSelectat.Manopera
                            ore += getDecimalValue(rand(col.ColumnName))
                    End Select
                Next
                randGreutate(col.ColumnName) = greutate
                randOre(col.ColumnName) = ore
                ' The variant code is the column name with prefixColoana removed, and a price is
                ' fetched only when what remains is a non-empty number. This means one database
                ' query per such column. The price is stored as text with NumarZecimalePretUnitar
                ' decimals, e.g. 1234.5 with 2 decimals becomes 1,234.50 under a culture with
                ' comma grouping.
                codVarianta = col.ColumnName.Replace(prefixColoana, String.Empty)
                If Not String.IsNullOrEmpty(codVarianta) AndAlso IsNumeric(codVarianta) Then
                    randPret(col.ColumnName) = getDoubleValue(executeScalar("SELECT     ValoareEstimata FROM         Variante WHERE     (codVarianta = " & codVarianta & ")")).ToString("N" & GarneTo.Utilitare.SetariFormatare.NumarZecimalePretUnitar)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the row with the given PozitieTip, creating and adding it first if dt has none, so
    ''' repeated calls reuse one row instead of adding duplicates. A new row gets only PozitieTip,
    ''' Pozitie, Denumire, UM and Tip; its quantity columns stay empty until the caller fills them.
    ''' If several rows already match, the first one Select returns is used.
    ''' </summary>
    Private Function checkAddRandSpecial(ByRef dt As DataTable, ByVal valoarePozitieTip As PozitieTip, ByVal Denumire As String, ByVal UM As String) As DataRow
        Dim rand As DataRow
        ' CInt turns the enum into its number, because the filter expression is built as text.
        Dim randuriGasite() As DataRow = dt.Select("PozitieTip = " & CInt(valoarePozitieTip))

        If randuriGasite.Length = 0 Then
            rand = dt.NewRow
            rand("PozitieTip") = valoarePozitieTip
            rand("Pozitie") = valoareDefaultGreutateOre
            rand("Denumire") = Denumire
            rand("UM") = UM
            rand("Tip") = valoareDefaultGreutateOre
            dt.Rows.Add(rand)
        Else
            rand = randuriGasite(0)
        End If
        Return rand
    End Function

End Class
