' Searches two kinds of grid for text, and writes articles into a deviz (or into its decont tables
' when codDecont is nonzero) by building SQL strings and running them on one shared SqlCommand.
' AdaugareInDeviz picks a helper by resource type: variant, composite norm, generic group or
' direct resource. It then attaches the resulting group to the deviz. The variant path copies the
' variant's recipe type by type and may open list dialogs through adaugResursaDinLista, which can
' in turn add nested variants, so the same cmm, with its connection and any transaction, must be
' passed down the whole chain. ImportLCLExcel reads an Excel sheet over ODBC, validates it,
' resolves symbols to codes and feeds each row through AdaugareInDeviz. Option Compare Text makes
' the VB = and <> string comparisons and the Select Case on strings in this class ignore case.
Option Compare Text

Imports GarneTo.Utilitare
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient


''' <summary>
''' Has only Shared members, so callers use it without an instance; the wizard field _frmMatDinOfe
''' is the only state that outlives a call.
''' </summary>
Public Class clsAddInDeviz


    ''' <summary>
    ''' Moves GridSelectat's current cell to the next cell, in the chosen direction, whose formatted
    ''' text contains textCautare; case and the spaces around the search text are ignored, and
    ''' hidden columns are skipped. The scan wraps at the grid's edges after asking the user, and
    ''' stops once it is back at the starting cell. Each of the three ByRef state objects feeds its
    ''' bifat and rezultat fields to its own MessageBoxCheckReference prompt.
    ''' </summary>
    Public Shared Sub cautareInGrid(ByRef CriteriuCautareNULL As SetAplVolatile.MsgBoxCheckReferenceState, _
     ByRef CautareAjunsSfarsitFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState, _
     ByRef CautareFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState, _
     ByRef GridSelectat As DataGridViewExport, _
     ByVal DirectieCautare As GarneTo.Utilitare.enum_tipIncrenentare, _
     ByVal textCautare As String)
        Dim CurrentCell As DataGridViewCell
        Dim c As DataGridViewCell
        Dim columnIndex As Integer
        Dim rowIndex As Integer
        Dim inc As Integer
        Dim IncepereContinuareAjusSfarsit As DialogResult

        ' A search text of only spaces counts as empty: the user is warned and the grid is left
        ' unchanged.
        If textCautare.Trim.Length = 0 Then
            GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CriteriuCautareNULL.bifat, CriteriuCautareNULL.rezultat, _
          "NU ma mai avertiza in aceasta privinta", "Introduceti un criteriu de cautare!")
        Else
            ' Without a current cell there is no starting point, so the method does nothing.
            If GridSelectat.CurrentCell IsNot Nothing Then
                CurrentCell = GridSelectat.CurrentCell
                rowIndex = CurrentCell.RowIndex
                columnIndex = CurrentCell.ColumnIndex
                c = Nothing
                inc = 0
                ' inc drives both axes: +1 for prec walks right and then down, -1 for urmat walks
                ' left and then up. Any other direction leaves inc at 0, so the first cell visited
                ' is the start cell and the loop ends after checking it once.
                Select Case DirectieCautare
                    Case enum_tipIncrenentare.prec
                        inc = 1
                    Case enum_tipIncrenentare.urmat
                        inc = -1
                End Select

                ' Each pass steps one cell, wraps if needed and then tests that cell; the loop
                ' ends on a match or when the stepped cell is the start cell again.
                Do
                    columnIndex = columnIndex + inc
                    ' Going backward from column 0 gives -1, which wraps to the last column and
                    ' moves one row up.
                    If columnIndex = -1 Then
                        columnIndex = GridSelectat.ColumnCount - 1
                        rowIndex = rowIndex + inc
                    End If

                    ' Example with 4 columns, going forward from row 2, column 3: the column
                    ' becomes 4, which equals ColumnCount, so it resets to 0 and the row becomes
                    ' 3.
                    If columnIndex = GridSelectat.ColumnCount Then
                        columnIndex = 0
                        rowIndex = rowIndex + inc
                    End If

                    ' Passing above the first row asks whether to continue from the bottom. Yes
                    ' jumps to the last row; any other answer ends the search without moving the
                    ' current cell.
                    If rowIndex = -1 Then
                        IncepereContinuareAjusSfarsit = GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CautareAjunsSfarsitFaraRezultat.bifat, CautareAjunsSfarsitFaraRezultat.rezultat, _
                       "NU ma mai avertiza in aceasta privinta", _
                       "S-a ajuns la prima linie si nu s-a gasit nimic. " & vbCrLf & "Continuam cautarea de la ultima linie in sus?", "", MessageBoxButtons.YesNo)

                        If IncepereContinuareAjusSfarsit = Windows.Forms.DialogResult.Yes Then
                            rowIndex = GridSelectat.RowCount - 1
                        Else
                            Exit Sub
                        End If
                    End If
                    ' Passing below the last row asks whether to continue from the top. Yes
                    ' restarts at row 0; any other answer ends the search with the current cell
                    ' unchanged.
                    If rowIndex = GridSelectat.RowCount Then
                        IncepereContinuareAjusSfarsit = GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CautareAjunsSfarsitFaraRezultat.bifat, CautareAjunsSfarsitFaraRezultat.rezultat, _
                      "NU ma mai avertiza in aceasta privinta", _
                      "S-a ajuns la ultima linie si nu s-a gasit nimic. " & vbCrLf & "Continuam cautarea de la prima linie in jos?", "", MessageBoxButtons.YesNo)

                        If IncepereContinuareAjusSfarsit = Windows.Forms.DialogResult.Yes Then
                            rowIndex = 0
                        Else
                            Exit Sub
                        End If
                    End If
                    ' The cell is read before the visibility test, so the loop condition compares
                    ' the latest visited cell with the start cell even when its column is hidden.
                    c = GridSelectat.Rows(rowIndex).Cells(columnIndex)

                    ' Only visible columns count as matches. Contains compares the lower-cased
                    ' formatted value with the lower-cased, trimmed search text, so a cell showing
                    ' 'Beton' matches the search ' bet'.
                    If GridSelectat.Columns(columnIndex).Visible Then
                        If c.FormattedValue.ToString.ToLower.Contains(textCautare.Trim.ToLower) Then
                            Exit Do
                        End If
                    End If
                Loop While c IsNot CurrentCell
                ' Reached either on a match or after a full wrap back to the start cell; in the
                ' second case the assignment leaves the current cell where it was.
                GridSelectat.CurrentCell = c
                ' The not-found message appears only when the scan came back to the start cell and
                ' that cell does not contain the text. A start cell that matches is treated as a
                ' hit.
                If c Is CurrentCell Then
                    If Not c.FormattedValue.ToString.ToLower.Contains(textCautare.Trim.ToLower) Then
                        GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CautareFaraRezultat.bifat, CautareFaraRezultat.rezultat, _
                       "NU ma mai avertiza in aceasta privinta", _
                       "Nu a fost gasit nici o valoare care sa contina <" & textCautare.Trim & ">")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same search as the DataGridView overload on a PlexityHide.GTP.Grid whose rows are
    ''' tree nodes. Rows are walked with NextNode and PreviousNode, matching uses each cell's
    ''' Content.Value, and hidden columns are those whose Hide flag is set. The found cell is
    ''' scrolled into view, focused and selected, and any earlier selection is cleared before the
    ''' scan.
    ''' </summary>
    Public Shared Sub cautareInGrid(ByRef CriteriuCautareNULL As SetAplVolatile.MsgBoxCheckReferenceState, _
   ByRef CautareAjunsSfarsitFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState, _
   ByRef CautareFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState, _
   ByRef GridSelectat As PlexityHide.GTP.Grid, _
   ByVal DirectieCautare As GarneTo.Utilitare.enum_tipIncrenentare, _
   ByVal textCautare As String)

        Dim CurrentCell As PlexityHide.GTP.Cell
        Dim columnIndex As Integer
        Dim c As PlexityHide.GTP.Cell
        Dim Node As PlexityHide.GTP.GridNode
        Dim nextNode As PlexityHide.GTP.GridNode
        Dim IncepereContinuareAjusSfarsit As DialogResult

        ' Blank search text is rejected before anything in the grid is touched, including the
        ' current selection.
        If textCautare.Trim.Length = 0 Then
            GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CriteriuCautareNULL.bifat, CriteriuCautareNULL.rezultat, _
            "NU ma mai avertiza in aceasta privinta", _
            "Introduceti un criteriu de cautare!")
            Exit Sub
        End If
        ' With no focused cell, the start becomes TopNode's cell in the first column whose Hide
        ' flag is not set; columnIndex moves past hidden columns one at a time. Without a TopNode,
        ' CurrentCell stays Nothing and the method returns just below.
        CurrentCell = GridSelectat.FocusedCell
        columnIndex = 0
        While IsNothing(CurrentCell) AndAlso GridSelectat.GridStructure.TopNode IsNot Nothing
            If Not GridSelectat.GridStructure.Columns(columnIndex).Hide Then
                CurrentCell = GridSelectat.GridStructure.TopNode.GetCell(columnIndex)
            Else
                columnIndex += 1
            End If
        End While
        If IsNothing(CurrentCell) Then
            Exit Sub
        End If

        ' Cleared only after the start cell is known, so an early exit above leaves the existing
        ' selection alone.
        GridSelectat.GridStructure.ClearSelections()

        Node = CurrentCell.Node
        columnIndex = CurrentCell.Column.Index
        c = Nothing
        Do
            nextNode = Nothing
            ' Direction is handled per case rather than through a step value. prec advances the
            ' column and, past the last column, moves to NextNode; urmat moves back and, before
            ' column 0, moves to PreviousNode. Any other value leaves both column and node
            ' unchanged, so the first cell read is the start cell and the loop ends.
            Select Case DirectieCautare
                Case enum_tipIncrenentare.prec
                    columnIndex += 1
                    If columnIndex = GridSelectat.GridStructure.Columns.Count Then
                        columnIndex = 0

                        nextNode = GridSelectat.GridStructure.NextNode(Node)
                        If IsNothing(nextNode) Then
                            IncepereContinuareAjusSfarsit = GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CautareAjunsSfarsitFaraRezultat.bifat, CautareAjunsSfarsitFaraRezultat.rezultat, _
                            "NU ma mai avertiza in aceasta privinta", _
                            "S-a ajuns la ultima linie si nu s-a gasit nimic. " & vbCrLf & "Continuam cautarea de la prima linie in jos?", "", MessageBoxButtons.YesNo)

                            If IncepereContinuareAjusSfarsit = Windows.Forms.DialogResult.Yes Then
                                ' Wrapping forward restarts at the first root node, column 0.
                                nextNode = GridSelectat.GridStructure.RootNodes(0)
                            Else
                                Exit Sub
                            End If
                        End If
                        Node = nextNode
                    End If


                Case enum_tipIncrenentare.urmat
                    columnIndex -= 1
                    If columnIndex = -1 Then
                        columnIndex = GridSelectat.GridStructure.Columns.Count - 1

                        nextNode = GridSelectat.GridStructure.PreviousNode(Node)
                        If IsNothing(nextNode) Then
                            IncepereContinuareAjusSfarsit = GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CautareAjunsSfarsitFaraRezultat.bifat, CautareAjunsSfarsitFaraRezultat.rezultat, _
                            "NU ma mai avertiza in aceasta privinta", _
                            "S-a ajuns la prima linie si nu s-a gasit nimic. " & vbCrLf & "Continuam cautarea de la ultima linie in sus?", "", MessageBoxButtons.YesNo)

                            If IncepereContinuareAjusSfarsit = Windows.Forms.DialogResult.Yes Then
                                ' Wrapping backward needs the last row in display order, which is
                                ' the deepest last descendant of the last root. The loop follows
                                ' the last sub-node down until it reaches a node without
                                ' sub-nodes. Example: a last root with children A and B, where B
                                ' has child B2, gives B2.
                                nextNode = GridSelectat.GridStructure.RootNodes(GridSelectat.GridStructure.RootNodes.Count - 1)
                                Do While nextNode.SubNodes.Count > 0
                                    nextNode = nextNode.SubNodes.Item(nextNode.SubNodes.Count - 1)
                                Loop

                            Else
                                Exit Sub
                            End If
                        End If
                        Node = nextNode
                    End If

            End Select


            ' Read at every visited position, hidden or not, so the loop condition can detect the
            ' return to the start cell.
            c = Node.GetCell(columnIndex)

            ' Matching ignores case and uses the trimmed search text; a hit is scrolled into view
            ' before leaving the loop.
            If Not GridSelectat.GridStructure.Columns(columnIndex).Hide Then
                If c.Content.Value.ToString.ToLower.Contains(textCautare.Trim.ToLower) Then
                    c.MakeSureVisible()
                    Exit Do
                End If
            End If

        Loop While (c IsNot CurrentCell)
        ' Focus and selection go to the final cell in both outcomes, so after a fruitless full
        ' wrap the start cell ends up focused and selected.
        GridSelectat.FocusedCell = c
        c.Selected = True

        ' As in the other overload, the message shows only when the start cell itself does not
        ' match.
        If c Is CurrentCell Then
            If Not c.Content.Value.ToString.ToLower.Contains(textCautare.Trim.ToLower) Then
                GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(CautareFaraRezultat.bifat, CautareFaraRezultat.rezultat, _
                        "NU ma mai avertiza in aceasta privinta", _
                        "Nu a fost gasit nici o valoare care sa contina <" & textCautare.Trim & ">")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one resource of the given type at pozitieInDeviz and, when a group code comes back,
    ''' attaches that group to the deviz with cantitate. The types material, manopera, utilaj,
    ''' transport and lista go through AdaugareResursaDirectaInDeviz with the numeric types 1 to 5.
    ''' Variants, composite norms and generic groups each have their own helper below. addResLista
    ''' only affects the variant path.
    ''' </summary>
    Public Shared Function AdaugareInDeviz(ByVal cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal tipResursa As GarneTo.Utilitare.enum_TipResursaSelectat, ByVal pozitieInDeviz As Long, ByVal nivel As Long, ByVal cantitate As Decimal, ByVal codBazaPret As Long, ByVal addResLista As Boolean) As Long
        Dim codGrupResursa As Long
        Select Case tipResursa
            Case enum_TipResursaSelectat.varianta
                codGrupResursa = AdaugVariantaInDeviz(cmm, codDecont, codDeviz, codResursa, pozitieInDeviz, nivel, addResLista, codBazaPret, "")
            ' MaterialOferta and UtilajOferta reuse the numeric types of material (1) and utilaj
            ' (3).
            Case enum_TipResursaSelectat.material, enum_TipResursaSelectat.MaterialOferta
                codGrupResursa = utilEdDev.AdaugareResursaDirectaInDeviz(cmm, codDecont, codDeviz, codResursa, 1, pozitieInDeviz, nivel, codBazaPret)

            Case enum_TipResursaSelectat.manopera
                codGrupResursa = utilEdDev.AdaugareResursaDirectaInDeviz(cmm, codDecont, codDeviz, codResursa, 2, pozitieInDeviz, nivel, codBazaPret)
            Case enum_TipResursaSelectat.utilaj, enum_TipResursaSelectat.UtilajOferta
                codGrupResursa = utilEdDev.AdaugareResursaDirectaInDeviz(cmm, codDecont, codDeviz, codResursa, 3, pozitieInDeviz, nivel, codBazaPret)

            Case enum_TipResursaSelectat.transport
                codGrupResursa = utilEdDev.AdaugareResursaDirectaInDeviz(cmm, codDecont, codDeviz, codResursa, 4, pozitieInDeviz, nivel, codBazaPret)

            Case enum_TipResursaSelectat.lista
                codGrupResursa = utilEdDev.AdaugareResursaDirectaInDeviz(cmm, codDecont, codDeviz, codResursa, 5, pozitieInDeviz, nivel, codBazaPret)

            ' AdaugareNormaCompusaIndeviz returns 0 (Nothing) when its parameter dialog is
            ' cancelled, which skips the attach step below.
            Case enum_TipResursaSelectat.NormaCompusa
                codGrupResursa = AdaugareNormaCompusaIndeviz(cmm, codDecont, codDeviz, codResursa, pozitieInDeviz, nivel, codBazaPret)

            ' Generic groups have no source resource; only their Tip text differs: "G" for
            ' VariantaGeneric and "SF" for VariantaSubFirma.
            Case enum_TipResursaSelectat.VariantaGeneric
                codGrupResursa = AdaugVariantaGenericaInDeviz(cmm, codDecont, codDeviz, pozitieInDeviz, nivel, "G")

            Case enum_TipResursaSelectat.VariantaSubFirma
                codGrupResursa = AdaugVariantaGenericaInDeviz(cmm, codDecont, codDeviz, pozitieInDeviz, nivel, "SF")
        End Select

        ' A type not listed above leaves codGrupResursa at 0, so nothing is attached and 0 is
        ' returned. When a group exists, the caller gets the value returned by
        ' atasareGrupResursaLaDeviz, not codGrupResursa itself.
        If codGrupResursa <> 0 Then
            Return utilEdDev.atasareGrupResursaLaDeviz(cmm, codDecont, codDeviz, pozitieInDeviz, codGrupResursa, cantitate)
        End If
        Return codGrupResursa

    End Function


    ''' <summary>
    ''' Copies a variant from Variante into the group table at pozitieInDeviz and level nivel, then
    ''' copies its recipe through AdaugareRetetaVariantaInDeviz. The group code is codVarianta
    ''' unless that code is already used at the same position in the same deviz (and decont).
    ''' Returns the group code actually used. sirCalcul is stored on the group row with its quotes
    ''' doubled.
    ''' </summary>
    Public Shared Function AdaugVariantaInDeviz(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codVarianta As Long, ByVal pozitieInDeviz As Long, ByVal nivel As Long, Optional ByVal addResLista As Boolean = False, Optional ByVal codBazaPret As Long = 0, Optional ByVal sirCalcul As String = "") As Long
        Dim codGrupResursa As Long
        Dim sqlString As String = ""
        Dim GrupResursa As String
        Dim ResLink As String
        Dim Resurse As String
        Dim Cantitate As String
        Dim codeDictionar As String
        Dim Deviz As String

        codGrupResursa = codVarianta

        ' codDecont = 0 selects the deviz tables. Any other value selects the decont tables, whose
        ' quantity column is Adaugat, and each statement then also writes or filters codDecont.
        ' The same switch recurs in the other writers below.
        If codDecont = 0 Then
            GrupResursa = "GrupResursa"
            ResLink = "Link_GrupResursa_Resursa"
            Resurse = "Resursa"
            Cantitate = "Cantitate"
            Deviz = "Deviz"
        Else
            GrupResursa = "GrupResursaDecont"
            ResLink = "Link_GrupResursaDecont_ResursaDecont"
            Resurse = "ResursaDecont"
            Cantitate = "Adaugat"
            Deviz = "Link_Decont_Deviz"
        End If

        ' Collision test: counts rows that already use this code at this position. Example: adding
        ' variant 5120 twice at position 3 finds 1 on the second call, so the second copy takes a
        ' code from clsGetCod's getCodMax over the whole table instead of 5120.
        sqlString = _
         "   SELECT COUNT(codGrupResursa) " & vbCrLf & _
         "   FROM " & GrupResursa & vbCrLf & _
         "   WHERE codGrupResursa=" & codGrupResursa & vbCrLf & _
         "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
         "       AND codDeviz=" & codDeviz & _
         IIf(codDecont <> 0, vbCrLf & "       AND codDecont=" & codDecont, "").ToString

        If CInt(utilDB.executeScalar(sqlString, cmm)) > 0 Then
            codGrupResursa = New clsGetCod(GrupResursa, _
                "codGrupResursa", _
                cmm).getCodMax
        End If
        ' The frmWinDocBase.frmCronometru_timpIntermediar calls take a numbered label for each
        ' step; the labels follow the step order 03.01, 03.02, 03.03.
        frmWinDocBase.frmCronometru_timpIntermediar("03.01. adaugare articol in deviz > count(cod)")
        codeDictionar = utilDictionar.getSQLDictionarVariante
        ' The INSERT…SELECT reads from Variante, so no row is written if codVarianta does not
        ' exist there. The LEFT JOIN subquery yields at most one row (TOP 1) from the deviz's
        ' dictionary. When the deviz has a nonzero codDictionar and that row's SimbolResursa
        ' equals the variant's Simbol after trimming, DenumireAlternativa takes the dictionary
        ' name; otherwise it takes the variant's own name. Tip is 'A' and DistantaParcursa 1.
        sqlString = _
         "   INSERT INTO " & GrupResursa & vbCrLf & _
         "       (" & vbCrLf & _
         "           " & IIf(codDecont <> 0, "codDecont, ", "").ToString() & _
                    "codDeviz, " & vbCrLf & _
         "           PozitieInDeviz, codGrupResursa, codSursa, Nivel, " & vbCrLf & _
         "           Simbol, Tip, Denumire, UM, DistantaParcursa, DenumireAlternativa, sirCalcul, " & vbCrLf & _
         "           NumarPuncte" & vbCrLf & _
         "       )" & vbCrLf & _
         "   SELECT " & vbCrLf & _
         "           " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString() & _
                     codDeviz & ", " & vbCrLf & _
         "           " & pozitieInDeviz & ", " & codGrupResursa & ", " & codVarianta & ", " & nivel & ", " & vbCrLf & _
         "           Simbol, 'A',Variante.Denumire, UM, 1,  CASE Dict.TipDict WHEN 1 THEN Dict.Denumire ELSE Variante.Denumire END, '" & Replace(sirCalcul, "'", "''") & "', " & vbCrLf & _
         "           Variante.NumarPuncte" & vbCrLf & _
         "   FROM Variante " & _
         "  LEFT JOIN (" & vbCrLf & _
         "                       " & vbCrLf & _
         "                       SELECT TOP 1 CASE WHEN Dev.codDictionar = 0 THEN 0 ELSE 1 END AS TipDict, Dictionar.Denumire, Dictionar.SimbolResursa " & vbCrLf & _
         "                       FROM " & Deviz & " Dev LEFT JOIN (" & codeDictionar & ") AS Dictionar ON Dev.codDictionar = Dictionar.codDictionar " & vbCrLf & _
         "                       WHERE Dev.codDeviz = " & codDeviz & _
                                 IIf(codDecont <> 0, " AND Dev.codDecont =" & codDecont, "").ToString() & vbCrLf & _
         "                       " & vbCrLf & _
         "       ) AS Dict ON LTRIM(RTRIM(Variante.Simbol)) = LTRIM(RTRIM(Dict.SimbolResursa)) " & vbCrLf & _
         "   WHERE codVarianta=" & codVarianta

        utilDB.executeNonQuery(sqlString, cmm)
        frmWinDocBase.frmCronometru_timpIntermediar("03.02. adaugare articol in deviz > inserare articol fara reteta")
        ' The recipe is copied after the group row exists and uses the final codGrupResursa, so
        ' after a collision its link rows point at the replacement code.
        AdaugareRetetaVariantaInDeviz(cmm, codDecont, codDeviz, codVarianta, codGrupResursa, pozitieInDeviz, addResLista, codBazaPret)
        frmWinDocBase.frmCronometru_timpIntermediar("03.03. adaugare articol in deviz > adaugare reteta")
        Return codGrupResursa
    End Function

    ''' <summary>
    ''' Copies the recipe of codVarianta into the deviz or decont. For each resource type 1 to 5 it
    ''' first adds the resource rows and then the link rows tying them to codGrupResursa at
    ''' pozitieInDeviz. When addResLista is set, list-type entries are then resolved through
    ''' dialogs. Returns codGrupResursa unchanged.
    ''' </summary>
    Public Shared Function AdaugareRetetaVariantaInDeviz(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codVarianta As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal addResLista As Boolean, ByVal codBazaPret As Long) As Long
        Dim Cantitate As String
        Dim GrupResursa As String
        Dim ResLink As String
        Dim Resurse As String
        Dim sqlString As String = ""
        Dim Deviz As String
        If codDecont = 0 Then
            GrupResursa = "GrupResursa"
            ResLink = "Link_GrupResursa_Resursa"
            Resurse = "Resursa"
            Cantitate = "Cantitate"
            Deviz = "Deviz"
        Else
            GrupResursa = "GrupResursaDecont"
            ResLink = "Link_GrupResursaDecont_ResursaDecont"
            Resurse = "ResursaDecont"
            Cantitate = "Adaugat"
            Deviz = "Link_Decont_Deviz"
        End If

        Dim tipResc As Integer
        ' tipResc is cast to enum_TipResursaSelectat for the subquery builders and the timer
        ' labels; type 3, for example, gives labels starting with 03.03.03.
        For tipResc = 1 To 5

            ' Resource rows come from getSQLSRetetaVariante for this type and price base. The NOT
            ' IN filter skips resources already present for this deviz (and decont), so a resource
            ' shared by several articles is stored once. GROUP BY collapses identical recipe rows.
            ' DenumireAlternativa starts as Denumire, most auto and fuel fields are NULL, and
            ' Vagonabil is stored as ResursaTransportataSantier.
            sqlString = _
            "INSERT INTO " & Resurse & vbCrLf & _
            "   (" & vbCrLf & _
                    "       " & IIf(codDecont <> 0, "codDecont, ", "").ToString & _
                    "codDeviz       , codResursa, codSursa, Tip" & vbCrLf & _
            "       , Simbol, Denumire, DenumireAlternativa, UM, Greutate, codGrup1, DenumireGrup1, codGrup2, DenumireGrup2, Pret449" & vbCrLf & _
            "       , ConsumCarburant, TipUtilaj" & vbCrLf & _
            "       , SimbolOferta, DenumireOferta, UMOferta, codGrup1Oferta, DenumireGrup1Oferta, codGrup2Oferta, DenumireGrup2Oferta" & vbCrLf & _
            "       , Pret, Moneda, DataPret, codPartener, DenumirePartener, DataSetarePret, SursaPret" & vbCrLf & _
            "       , codGrupaMateriale, DenumireTransport, DenumireGrupaMateriale" & vbCrLf & _
            "       , SimbolGrupaMateriale, DenumireTransportArticulat, DenumireGrupaArticulat " & vbCrLf & _
                    "       , DenumireAuto, PretAuto, MonedaPretAuto, DataPretAuto, DistantaAuto, TipAuto, VitezaAuto" & vbCrLf & _
                    "       , MonedaCarburant, PretCarburant,ResursaTransportataSantier" & vbCrLf & _
            "   )" & vbCrLf & _
            "   SELECT " & vbCrLf & _
                    "       " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString & _
                    codDeviz.ToString & _
            "       , Ret.codResursa, Ret.codSursa, Ret.Tip" & vbCrLf & _
            "       , Ret.Simbol, Ret.Denumire, Ret.Denumire, Ret.UM, Ret.Greutate, Ret.codGrup1, Ret.DenumireGrup1, Ret.codGrup2, Ret.DenumireGrup2, Ret.Pret449" & vbCrLf & _
            "       , Ret.ConsumCarburant, Ret.TipUtilaj" & vbCrLf & _
            "       , Ret.SimbolOferta, Ret.DenumireOferta, Ret.UMOferta, Ret.codGrup1Oferta, Ret.DenumireGrup1Oferta, Ret.codGrup2Oferta, Ret.DenumireGrup2Oferta" & vbCrLf & _
            "       , Ret.Pret, Ret.Moneda, Ret.DataPret, Ret.codPartener, Ret.DenumirePartener, Ret.DataSetarePret, Ret.SursaPret" & vbCrLf & _
            "       , Ret.codGrupaMateriale, Ret.DenumireTransport, Ret.DenumireGrupaMateriale " & vbCrLf & _
            "       , Ret.SimbolGrupaMateriale, Ret.DenumireTransportArticulat, Ret.DenumireGrupaArticulat " & vbCrLf & _
                    "       , NULL, Ret.PretAuto, Ret.MonedaPretAuto, NULL, NULL, NULL, NULL" & vbCrLf & _
                    "       , NULL, NULL, Ret.Vagonabil As ResursaTransportataSantier " & vbCrLf & _
            "   FROM (" & utilEdDev.getSQLSRetetaVariante(codVarianta.ToString, codBazaPret, CType(tipResc, enum_TipResursaSelectat)) & ") AS Ret " & vbCrLf & _
            "   WHERE codResursa NOT IN " & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT codResursa " & vbCrLf & _
            "           FROM " & Resurse & vbCrLf & _
            "           WHERE codDeviz=" & codDeviz & _
                                IIf(codDecont <> 0, " AND codDecont=" & codDecont, "").ToString & vbCrLf & _
            "       )" & vbCrLf & _
            "   GROUP BY " & vbCrLf & _
            "         Ret.codResursa, Ret.codSursa, Ret.Tip" & vbCrLf & _
            "       , Ret.Simbol, Ret.Denumire, Ret.UM, Ret.Greutate, Ret.codGrup1, Ret.DenumireGrup1, Ret.codGrup2, Ret.DenumireGrup2, Ret.Pret449" & vbCrLf & _
            "       , Ret.ConsumCarburant, Ret.TipUtilaj" & vbCrLf & _
            "       , Ret.SimbolOferta, Ret.DenumireOferta, Ret.UMOferta, Ret.codGrup1Oferta, Ret.DenumireGrup1Oferta, Ret.codGrup2Oferta, Ret.DenumireGrup2Oferta" & vbCrLf & _
            "       , Ret.Pret, Ret.Moneda, Ret.DataPret, Ret.codPartener, Ret.DenumirePartener, Ret.DataSetarePret, Ret.SursaPret " & vbCrLf & _
            "       , Ret.codGrupaMateriale, Ret.DenumireTransport, Ret.DenumireGrupaMateriale" & vbCrLf & _
            "       , Ret.SimbolGrupaMateriale, Ret.DenumireTransportArticulat, Ret.DenumireGrupaArticulat" & vbCrLf & _
                    "       , Ret.PretAuto, Ret.MonedaPretAuto, Ret.Vagonabil "
            ' The resource rows of a type are written before their links, hence the two statements
            ' per pass in this order.
            utilDB.executeNonQuery(sqlString, cmm)
            frmWinDocBase.frmCronometru_timpIntermediar("03.03.0" & tipResc & ".01. adaugare articol in deviz > adaugare reteta > adaugare " & CType(tipResc, enum_TipResursaSelectat).ToString)

            ' Links take PozitieInArticol and quantity straight from the variant's recipe
            ' (R.Pozitie, R.Cantitate), are marked Sursa 'R' and get 0 in all eight Spor and Index
            ' columns. The quantity goes into Cantitate for a deviz and into Adaugat for a decont.
            sqlString = _
            "   INSERT INTO " & ResLink & vbCrLf & _
            "   (" & vbCrLf & _
                    "       " & IIf(codDecont <> 0, "codDecont, ", "").ToString & _
                    "codDeviz, " & vbCrLf & _
            "       PozitieIndeviz, codGrupResursa, codResursa, PozitieInArticol, " & Cantitate & ", Sursa, " & vbCrLf & _
            "       SporMaterial, SporManopera, SporUtilaj, SporTransport, " & vbCrLf & _
            "       IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport" & vbCrLf & _
                "   , DenumireLista, FiltruUM, FiltruResurse, PozitieImplicit, DistantaParcursa" & vbCrLf & _
            "   )" & vbCrLf & _
            "   SELECT " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString & codDeviz & ", " & vbCrLf & _
            "       " & pozitieInDeviz & ", " & codGrupResursa & ", R.codResursa, R.Pozitie, R.Cantitate, 'R', " & vbCrLf & _
            "       0,0,0,0,0,0,0,0" & vbCrLf & _
            "   , DenumireLista, FiltruUM, FiltruResurse, PozitieImplicit, DistantaParcursa" & vbCrLf & _
            "   FROM (" & utilEdDev.getSqlsUnionLink_Varianta_Resursa(codVarianta.ToString, CType(tipResc, enum_TipResursaSelectat)) & ") AS R"
            utilDB.executeNonQuery(sqlString, cmm)
            frmWinDocBase.frmCronometru_timpIntermediar("03.03.0" & tipResc & ".02. adaugare articol in deviz > adaugare reteta > setare cantitate " & CType(tipResc, enum_TipResursaSelectat).ToString)

        Next

        ' The variant's Simbol becomes the display text for the list dialogs, and
        ' afiseazaColoanaPreturi is passed as False.
        If addResLista Then
            Dim SimbolVarianta As String = utilDB.executeScalar("SELECT Simbol FROM Variante WHERE codVarianta=" & codVarianta, cmm).ToString
            adaugResursaDinLista(cmm, codDecont, codDeviz, SimbolVarianta, codGrupResursa, pozitieInDeviz, codBazaPret, False)
            frmWinDocBase.frmCronometru_timpIntermediar("03.03.03. adaugare articol in deviz > adaugare reteta > adaugare resurse din liste")
        End If

        Return codGrupResursa
    End Function

    ''' <summary>
    ''' Runs the same two-step copy as AdaugareRetetaVariantaInDeviz for a variant chosen from a
    ''' list. Its links are marked Sursa 'L', their positions are offset by pozitieInArticol, and no
    ''' list resolution follows. Returns codGrupResursa unchanged.
    ''' </summary>
    Public Shared Function AdaugareRetetaVariantaDinListaInDeviz(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codVarianta As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal cantitate As Decimal, ByVal pozitieInArticol As Long, ByVal codBazaPret As Long) As Long

        Dim CantitateField As String
        Dim AdaugatField As String
        Dim sqlString As String = ""
        Dim GrupResursa As String
        Dim ResLink As String
        Dim Resurse As String
        Dim codResursa As Long = 0
        Dim Deviz As String
        If codDecont = 0 Then
            GrupResursa = "GrupResursa"
            ResLink = "Link_GrupResursa_Resursa"
            Resurse = "Resursa"
            CantitateField = "Cantitate"
            AdaugatField = ""
            Deviz = "Deviz"
        Else
            GrupResursa = "GrupResursaDecont"
            ResLink = "Link_GrupResursaDecont_ResursaDecont"
            Resurse = "ResursaDecont"
            CantitateField = "Adaugat"
            AdaugatField = "Realizat"
            Deviz = "Link_Decont_Deviz"
        End If

        Dim tipResc As Integer
        Dim codResursaLink As Long
        ' Each type pass again inserts the missing resources first and their links second. The
        ' first statement's SQL text is built in two parts but runs as one statement.
        For tipResc = 1 To 5
            sqlString = _
            "INSERT INTO " & Resurse & vbCrLf & _
            "   (" & vbCrLf & _
                    "       " & IIf(codDecont <> 0, "codDecont, ", "").ToString & _
                    "codDeviz       , codResursa, codSursa, Tip" & vbCrLf & _
                "       , Simbol, Denumire, DenumireAlternativa, UM, Greutate, codGrup1, DenumireGrup1, codGrup2, DenumireGrup2, Pret449" & vbCrLf & _
                "       , ConsumCarburant, TipUtilaj" & vbCrLf & _
                "       , SimbolOferta, DenumireOferta, UMOferta, codGrup1Oferta, DenumireGrup1Oferta, codGrup2Oferta, DenumireGrup2Oferta" & vbCrLf & _
                "       , Pret, Moneda, DataPret, codPartener, DenumirePartener, DataSetarePret, SursaPret" & vbCrLf & _
                "       , codGrupaMateriale, DenumireTransport, DenumireGrupaMateriale" & vbCrLf & _
                "       , SimbolGrupaMateriale, DenumireTransportArticulat, DenumireGrupaArticulat " & vbCrLf & _
                    "       , DenumireAuto, PretAuto, MonedaPretAuto, DataPretAuto, DistantaAuto, TipAuto, VitezaAuto" & vbCrLf & _
                    "       , MonedaCarburant, PretCarburant,ResursaTransportataSantier" & vbCrLf & _
            "   )" & vbCrLf & _
            "   SELECT " & vbCrLf & _
                    "       " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString & codDeviz.ToString & _
                "       , Ret.codResursa, Ret.codSursa, Ret.Tip" & vbCrLf & _
                "       , Ret.Simbol, Ret.Denumire, Ret.Denumire, Ret.UM, Ret.Greutate, Ret.codGrup1, Ret.DenumireGrup1, Ret.codGrup2, Ret.DenumireGrup2, Ret.Pret449" & vbCrLf & _
                "       , Ret.ConsumCarburant, Ret.TipUtilaj" & vbCrLf & _
                "       , Ret.SimbolOferta, Ret.DenumireOferta, Ret.UMOferta, Ret.codGrup1Oferta, Ret.DenumireGrup1Oferta, Ret.codGrup2Oferta, Ret.DenumireGrup2Oferta" & vbCrLf & _
                "       , Ret.Pret,Ret.Moneda, Ret.DataPret, Ret.codPartener, Ret.DenumirePartener, Ret.DataSetarePret, Ret.SursaPret" & vbCrLf & _
                "       , Ret.codGrupaMateriale, Ret.DenumireTransport, Ret.DenumireGrupaMateriale " & vbCrLf & _
                "       , Ret.SimbolGrupaMateriale, Ret.DenumireTransportArticulat, Ret.DenumireGrupaArticulat " & vbCrLf & _
                    "       , NULL, Ret.PretAuto, Ret.MonedaPretAuto, NULL, NULL, NULL, NULL" & vbCrLf & _
                    "       , NULL, NULL, Ret.Vagonabil As ResursaTransportataSantier " & vbCrLf & _
            "   FROM (" & utilEdDev.getSQLSRetetaVariante(codVarianta.ToString, codBazaPret, CType(tipResc, enum_TipResursaSelectat)) & ") AS Ret " & vbCrLf
            sqlString &= _
            "   WHERE codResursa NOT IN " & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT codResursa " & vbCrLf & _
            "           FROM " & Resurse & vbCrLf & _
            "           WHERE codDeviz=" & codDeviz & _
                                IIf(codDecont <> 0, " AND codDecont=" & codDecont, "").ToString & vbCrLf & _
            "       )" & vbCrLf & _
            "   GROUP BY " & vbCrLf & _
            "         Ret.codResursa, Ret.codSursa, Ret.Tip" & vbCrLf & _
            "       , Ret.Simbol, Ret.Denumire, Ret.UM, Ret.Greutate, Ret.codGrup1, Ret.DenumireGrup1, Ret.codGrup2, Ret.DenumireGrup2, Ret.Pret449" & vbCrLf & _
            "       , Ret.ConsumCarburant, Ret.TipUtilaj" & vbCrLf & _
            "       , Ret.SimbolOferta, Ret.DenumireOferta, Ret.UMOferta, Ret.codGrup1Oferta, Ret.DenumireGrup1Oferta, Ret.codGrup2Oferta, Ret.DenumireGrup2Oferta" & vbCrLf & _
            "       , Ret.Pret, Ret.Moneda, Ret.DataPret, Ret.codPartener, Ret.DenumirePartener, Ret.DataSetarePret, Ret.SursaPret " & vbCrLf & _
            "       , Ret.codGrupaMateriale, Ret.DenumireTransport, Ret.DenumireGrupaMateriale" & vbCrLf & _
            "       , Ret.SimbolGrupaMateriale, Ret.DenumireTransportArticulat, Ret.DenumireGrupaArticulat" & vbCrLf & _
                    "       , Ret.PretAuto, Ret.MonedaPretAuto, Ret.Vagonabil "
            codResursaLink = utilDB.executeNonQuery(sqlString, cmm)
            frmWinDocBase.frmCronometru_timpIntermediar("03.03.0" & tipResc & ".01. adaugare articol in deviz > adaugare reteta > adaugare " & CType(tipResc, enum_TipResursaSelectat).ToString)

            ' Positions are shifted: with pozitieInArticol 100001 and a recipe row at Pozitie 3,
            ' the link gets PozitieInArticol 100004.
            sqlString = _
            "   INSERT INTO " & ResLink & vbCrLf & _
                    "   (" & vbCrLf & _
                    "       " & IIf(codDecont <> 0, "codDecont, ", "").ToString & _
                        "codDeviz, " & vbCrLf & _
                "       PozitieIndeviz, codGrupResursa, codResursa, PozitieInArticol, " & CantitateField & vbCrLf & _
                            ", Sursa, " & vbCrLf & _
                "       SporMaterial, SporManopera, SporUtilaj, SporTransport, " & vbCrLf & _
                "       IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport" & vbCrLf & _
                    "   , DenumireLista, FiltruUM, FiltruResurse, PozitieImplicit, DistantaParcursa" & vbCrLf & _
                    "   )" & vbCrLf & _
                    "   SELECT " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString & codDeviz & ", " & vbCrLf & _
                    "       " & pozitieInDeviz & ", " & codGrupResursa & ", R.codResursa, " & pozitieInArticol & "+R.Pozitie as Pozitie, R.Cantitate " & vbCrLf & _
                        ", 'L', " & vbCrLf & _
                "       0,0,0,0,0,0,0,0" & vbCrLf & _
                    "   , DenumireLista, FiltruUM, FiltruResurse, PozitieImplicit, DistantaParcursa" & vbCrLf & _
                        "   FROM (" & utilEdDev.getSqlsUnionLink_Varianta_Resursa(codVarianta.ToString, CType(tipResc, enum_TipResursaSelectat)) & ") AS R"
            codResursaLink = utilDB.executeNonQuery(sqlString, cmm)
            frmWinDocBase.frmCronometru_timpIntermediar("03.03.0" & tipResc & ".02. adaugare articol in deviz > adaugare reteta > setare cantitate " & CType(tipResc, enum_TipResursaSelectat).ToString)

        Next
        Return codGrupResursa
    End Function


    ''' <summary>
    ''' Creates an empty group row with a fresh code from getCodMax. No source code is reused, so
    ''' there is no collision test. The row gets codSursa 0, the given sursa as Tip, empty texts and
    ''' DistantaParcursa 1. Returns the new code.
    ''' </summary>
    Public Shared Function AdaugVariantaGenericaInDeviz(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal pozitieInDeviz As Long, ByVal nivel As Long, ByVal sursa As String) As Long
        Dim codGrupResursa As Long
        Dim sqlString As String = ""
        Dim GrupResursa As String
        Dim Cantitate As String
        Dim Deviz As String

        If codDecont = 0 Then
            GrupResursa = "GrupResursa"
            Cantitate = "Cantitate"
            Deviz = "Deviz"
        Else
            GrupResursa = "GrupResursaDecont"
            Cantitate = "Adaugat"
            Deviz = "Link_Decont_Deviz"
        End If

        codGrupResursa = New clsGetCod(GrupResursa, _
            "codGrupResursa", _
            cmm).getCodMax

        sqlString = _
         "   INSERT INTO " & GrupResursa & vbCrLf & _
         "       (" & vbCrLf & _
         "           " & IIf(codDecont <> 0, "codDecont, ", "").ToString & _
                    "codDeviz, " & vbCrLf & _
         "           PozitieInDeviz, codGrupResursa, codSursa, Nivel, " & vbCrLf & _
         "           Simbol, Tip, Denumire, UM, DistantaParcursa, DenumireAlternativa" & vbCrLf & _
         "       )" & vbCrLf & _
         "   VALUES ( " & vbCrLf & _
         "       " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString & _
                    codDeviz & ", " & vbCrLf & _
         "       " & pozitieInDeviz & ", " & codGrupResursa & ", " & 0 & ", " & nivel & ", " & vbCrLf & _
         "       '', '" & Replace(sursa, "'", "''") & "','', '', 1, '')"
        utilDB.executeNonQuery(sqlString, cmm)
        Return codGrupResursa
    End Function

    ''' <summary>
    ''' Adds a composite norm as a parent group and expands its components under it. If the norm has
    ''' parameters, a dialog collects them first, and Cancel aborts with 0. Components are variants,
    ''' added as child groups at nivel + 1; direct resources of types 1 to 4; and resources that
    ''' belong to a component variant. Quantities are evaluated against the dialog's computed
    ''' parameters. The parameter definitions and the chosen value sets are copied to the deviz at
    ''' the end. Returns the parent's group code.
    ''' </summary>
    Public Shared Function AdaugareNormaCompusaIndeviz(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codNormaCompusa As Long, ByVal pozitieInDeviz As Long, ByVal nivel As Long, ByVal codBazaPret As Long) As Long
        Dim sqlString As String
        sqlString = "SELECT COUNT(*) FROM ParametriiNC WHERE codNormaCompusa = " & codNormaCompusa
        Dim areParametriNc As Boolean = True
        Dim ParametriiCalculati As Dictionary(Of String, Dictionary(Of String, String)) = New Dictionary(Of String, Dictionary(Of String, String))
        Dim SetValori As dsNormeCompuse.Valori_ParametriNCDataTable = Nothing
        Dim sirulCalculNC As String = String.Empty

        ' The collection type comes from the Structura row of the deviz, looked up through the
        ' Deviz table even when codDecont is set. Only the sirCalcul type keeps calculation
        ' strings, both from the dialog and from the component variants below.
        Dim tipColectie As enum_tipuriColectii = CInt(utilDB.executeScalar("SELECT TipColectie FROM Structura WHERE codStructura=(SELECT codStructura FROM Deviz WHERE codDeviz=" & codDeviz.ToString & ")", cmm))

        ' With no ParametriiNC rows no dialog is shown: ParametriiCalculati stays empty, SetValori
        ' stays Nothing, and quantities are parsed as plain numbers below.
        If CInt(utilDB.executeScalar(sqlString, cmm)) = 0 Then
            areParametriNc = False
        Else
            Dim frm As frmEditareNormaCompusa = frmEditareNormaCompusa.getInstance(codNormaCompusa)
            Select Case frm.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    ParametriiCalculati = frm.frmValPar.ParametriiCalculati
                    SetValori = frm.frmValPar.SetValori
                    If tipColectie = enum_tipuriColectii.sirCalcul Then
                        sirulCalculNC = frm.frmValPar.SirulCalculNC
                    End If

                ' Nothing converts to 0 for the Long result, which AdaugareInDeviz treats as no
                ' group. Other dialog results fall through and continue without computed
                ' parameters.
                Case Windows.Forms.DialogResult.Cancel
                    Return Nothing
            End Select
        End If

        ' The group code is the norm code shifted by 100000000; for example, norm 42 becomes
        ' 100000042.
        Dim codNormaCompusaLocal As Long = codNormaCompusa + 100000000
        Dim ParentNod As String
        Dim Deviz As String
        If codDecont = 0 Then
            ParentNod = "GrupResursa"
            Deviz = "Deviz"
        Else
            ParentNod = "GrupResursaDecont"
            Deviz = "Link_Decont_Deviz"
        End If

        Dim codeDictionar As String = utilDictionar.getSQLDictionarNormaCompusa

        sqlString = _
         "   SELECT COUNT(codGrupResursa) FROM " & ParentNod & vbCrLf & _
         "   WHERE codGrupResursa=" & codNormaCompusaLocal & vbCrLf & _
         "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
         "       AND codDeviz=" & codDeviz & _
         IIf(codDecont <> 0, vbCrLf & "       AND codDecont=" & codDecont, "").ToString
        ' If that code is already used at this position, a replacement is drawn between 100000000
        ' and 200000000. The lookup runs on the same table as the parent row.
        If CInt(utilDB.executeScalar(sqlString, cmm)) > 0 Then
            Dim cgcNorma As clsGetCod = New clsGetCod(ParentNod, "codGrupResursa", cmm)
            cgcNorma.ValoareMinima = 100000000
            cgcNorma.ValoareMaxima = 200000000
            codNormaCompusaLocal = cgcNorma.getCodMax
        End If

        ' Parent row: codSursa holds the original norm code and Tip is 'NC'. DenumireAlternativa
        ' follows the same single-row dictionary rule as for variants. sirCalcul holds the
        ' dialog's string only for the sirCalcul collection type and is empty otherwise.
        sqlString = _
         "   INSERT INTO " & ParentNod & _
         "       (" & vbCrLf & _
         "           " & IIf(codDecont <> 0, "codDecont, ", "").ToString & _
                    "codDeviz" & vbCrLf & _
         "           , PozitieInDeviz, codGrupResursa, codSursa, Nivel, Simbol, Tip, Denumire, UM, DistantaParcursa, DenumireAlternativa, sirCalcul" & vbCrLf & _
         "       )" & vbCrLf & _
         "   SELECT " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString & _
                    codDeviz & vbCrLf & _
         "           , " & pozitieInDeviz & ", " & codNormaCompusaLocal & ", " & codNormaCompusa & ", " & nivel & _
         " ,Simbol, 'NC', NormaCompusa.Denumire, UM, 1" & vbCrLf & _
         "           ,  CASE Dict.TipDict WHEN 1 THEN Dict.Denumire ELSE NormaCompusa.Denumire END, '" & Replace(sirulCalculNC, "'", "''") & "' " & vbCrLf & _
         "   FROM NormaCompusa LEFT JOIN (" & vbCrLf & _
         "                       " & vbCrLf & _
         "                       SELECT TOP 1 CASE WHEN Dev.codDictionar = 0 THEN 0 ELSE 1 END AS TipDict, Dictionar.Denumire, Dictionar.SimbolResursa " & vbCrLf & _
         "                       FROM " & Deviz & " Dev LEFT JOIN (" & codeDictionar & ") AS Dictionar ON Dev.codDictionar = Dictionar.codDictionar " & vbCrLf & _
         "                       WHERE Dev.codDeviz = " & codDeviz & _
                                IIf(codDecont <> 0, " AND Dev.codDecont =" & codDecont, "").ToString() & vbCrLf & _
         "                       " & vbCrLf & _
         "       ) AS Dict ON LTRIM(RTRIM(NormaCompusa.Simbol)) = LTRIM(RTRIM(Dict.SimbolResursa)) " & vbCrLf & _
         "   WHERE codNormaCompusa=" & codNormaCompusa
        utilDB.executeNonQuery(sqlString, cmm)
        ' For other collection types the variant rows carry an empty sirCalcul column, so no
        ' calculation lines are stored for them below.
        Dim tipSir As String = "'' AS sirCalcul"

        If tipColectie = enum_tipuriColectii.sirCalcul Then
            tipSir = "sirCalcul"
        End If

        ' Builds one table of components. Variants from Link_NormaCompusa_Variante come in as Tip
        ' 0 with Sursa 'A'; the material, manopera, utilaj and transport links come in as Tip 1 to
        ' 4. A direct resource is tagged 'L', with that codVarianta, when a variant sits at the
        ' same Pozitie of the norm, and 'D' otherwise. codGrupResursa is a NULL placeholder filled
        ' in while the rows are processed. Res.* supplies the same five leading columns as the
        ' first branch, in the same order.
        sqlString = _
        "   SELECT codNormaCompusa, Pozitie, codVarianta AS cod, 0 AS Tip, Cantitate, 'A' AS Sursa, CAST(NULL AS BIGINT) AS codVarianta, CAST(NULL AS BIGINT) AS codGrupResursa, " & tipSir & vbCrLf & _
        "   FROM Link_NormaCompusa_Variante" & vbCrLf & _
        "   WHERE codNormaCompusa=" & codNormaCompusa & vbCrLf & _
        "UNION ALL" & vbCrLf & _
        "   SELECT Res.*, CASE WHEN L_NC_V.codVarianta IS NULL THEN 'D' ELSE 'L' END AS Sursa, L_NC_V.codVarianta, NULL AS codGrupResursa, '' " & vbCrLf & _
        "   FROM " & vbCrLf & _
        "       (" & vbCrLf & _
        "           SELECT codNormaCompusa, Pozitie, codMaterial AS cod, 1 AS Tip, Cantitate" & vbCrLf & _
        "           FROM Link_NormaCompusa_Material" & vbCrLf & _
        "           WHERE codNormaCompusa=" & codNormaCompusa & vbCrLf & _
        "       UNION ALL" & vbCrLf & _
        "           SELECT codNormaCompusa, Pozitie, codManopera AS cod, 2 AS Tip, Cantitate" & vbCrLf & _
        "           FROM Link_NormaCompusa_Manopera AS L_NC_M" & vbCrLf & _
        "           WHERE codNormaCompusa=" & codNormaCompusa & vbCrLf & _
        "       UNION ALL" & vbCrLf & _
        "           SELECT codNormaCompusa, Pozitie, codUtilaj AS cod, 3 AS Tip, Cantitate" & vbCrLf & _
        "           FROM Link_NormaCompusa_Utilaj" & vbCrLf & _
        "           WHERE codNormaCompusa=" & codNormaCompusa & vbCrLf & _
        "       UNION ALL" & vbCrLf & _
        "           SELECT codNormaCompusa, Pozitie, codTransport AS cod, 4 AS Tip, Cantitate" & vbCrLf & _
        "           FROM Link_NormaCompusa_Transport" & vbCrLf & _
        "           WHERE codNormaCompusa=" & codNormaCompusa & vbCrLf & _
        "       ) AS Res LEFT JOIN Link_NormaCompusa_Variante AS L_NC_V ON Res.Pozitie=L_NC_V.Pozitie AND " & vbCrLf & _
        "           Res.codNormaCompusa=L_NC_V.codNormaCompusa"

        ' The adapter wraps cmm itself, so this read overwrites cmm.CommandText and runs on the
        ' same connection and transaction as the inserts.
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmm)
        da.SelectCommand.CommandText = sqlString
        Dim DT As DataTable = New DataTable
        da.Fill(DT)
        ' Order matters: sorting by Pozitie and then Tip handles the variant (Tip 0) at a position
        ' before the resources at that position, so their codGrupResursa is set before the 'L'
        ' rows read it. Example: Pozitie 2 holds variant 7 and material 55. The variant row gets
        ' group X and writes X into the material row, which is then attached to X.
        For Each dr As DataRow In DT.Select("", "Pozitie, Tip")
            Dim codGrupResursaLocal As Long

            Select Case dr.Item("Sursa").ToString
                Case "A"
                    Select Case CInt(dr.Item("Tip"))
                        Case 0
                            ' Component variants are added one level deeper, without list
                            ' resolution, and carry their own sirCalcul text.
                            codGrupResursaLocal = AdaugVariantaInDeviz(cmm, codDecont, codDeviz, CLng(dr.Item("cod")), pozitieInDeviz, nivel + 1, False, codBazaPret, dr.Item("sirCalcul").ToString)
                            ' Marks each component resource of this variant at this position with
                            ' the new group code, for use by the 'L' branch.
                            For Each drv As DataRow In DT.Select("codVarianta=" & dr.Item("cod").ToString & " AND Pozitie=" & dr.Item("pozitie").ToString)
                                drv.Item("codGrupResursa") = codGrupResursaLocal
                            Next
                            Dim index As Integer = 0
                            ' Calculation lines are stored only for a nonblank string under the
                            ' sirCalcul collection type. index numbers the lines that contain '=',
                            ' in order, starting at 1.
                            If dr.Item("sirCalcul").ToString.Trim.Length > 0 Then
                                If tipColectie = enum_tipuriColectii.sirCalcul Then
                                    For Each Sir As String In dr.Item("sirCalcul").ToString.Split(Environment.NewLine)
                                        If Sir.LastIndexOf("="c) < 0 Then
                                            Continue For
                                        End If
                                        ' index is incremented before the separator test, so the
                                        ' separator line also uses up a number, although nothing
                                        ' is stored for it.
                                        index = index + 1
                                        Dim formula As mcCalc = New mcCalc
                                        If Sir.Contains("===========") Then
                                            Exit For
                                        End If
                                        ' Lines before the separator that contain '=' are read. The
                                        ' text before the last '=' is the formula, e.g. "2*3 = 6"
                                        ' gives "2*3", and it is normalised as a SUM. Lines without
                                        ' '=' are skipped above.
                                        Dim sir1 As String = frmCalculCantitate.NormalizareFormula(frmCalculCantitate.TipCalcul.SUM, Sir.Substring(0, Sir.LastIndexOf("="c)).Trim)
                                        Dim valoareSir As Double = formula.evaluate(sir1)
                                        ' A sirCalculCantitate code is fetched for every line,
                                        ' with ValoareMinima 0, before deciding which insert to
                                        ' run.
                                        Dim ccd As clsGetCod = New clsGetCod("sirCalculCantitate", "codSir", cmm)
                                        ccd.ValoareMinima = 0
                                        Dim codSirCalcCantLocal As Long = ccd.getCodMax
                                        ' A formula that mcCalc accepts is stored normalised with
                                        ' Tip 0; otherwise the raw line is kept with Tip
                                        ' PlusUserNumeric. The text goes in through @Sir, and
                                        ' Parameters is cleared first so the @Sir added for the
                                        ' previous line does not remain on the shared cmm.
                                        If formula.IsValid Then
                                            sqlString = "   INSERT INTO sirCalculCantitate (codSir, Pozitie, Tip, codGrupResursa, codDeviz, PozitieInDeviz, sirul, denumire) " & vbCrLf & _
                                             "   VALUES (" & codSirCalcCantLocal & ", " & index & ", " & CByte(0) & ", " & codGrupResursaLocal & "," & codDeviz & "," & pozitieInDeviz & ", @Sir, '')"
                                            cmm.CommandText = sqlString
                                            cmm.Parameters.Clear()
                                            cmm.Parameters.Add("@Sir", SqlDbType.NVarChar).Value = sir1
                                            cmm.ExecuteNonQuery()
                                        Else
                                            sqlString = "   INSERT INTO sirCalculCantitate (codSir, Pozitie, Tip, codGrupResursa, codDeviz, PozitieInDeviz, sirul, denumire) " & vbCrLf & _
                                             "   VALUES (" & codSirCalcCantLocal & ", " & index & ", " & CByte(enum_tipResCalc.PlusUserNumeric) & ", " & codGrupResursaLocal & "," & codDeviz & "," & pozitieInDeviz & ", @Sir, '')"
                                            cmm.CommandText = sqlString
                                            cmm.Parameters.Clear()
                                            cmm.Parameters.Add("@Sir", SqlDbType.NVarChar).Value = Sir
                                            cmm.ExecuteNonQuery()
                                        End If
                                    Next
                                End If
                            End If

                        ' Direct components of types 1 to 4 each get their own group through
                        ' AdaugareResursaDirectaInDeviz at nivel + 1.
                        Case 1, 2, 3, 4
                            codGrupResursaLocal = utilEdDev.AdaugareResursaDirectaInDeviz(cmm, codDecont, codDeviz, CLng(dr.Item("cod")), CInt(dr.Item("Tip")), pozitieInDeviz, nivel + 1, codBazaPret)

                        ' An unexpected Tip only shows a message with its value; processing
                        ' continues with the attach step below.
                        Case Else
                            MsgBox("ce e tip resursa " & CInt(dr.Item("Tip")) & " ?")

                    End Select
                    Dim valCant As Decimal = 0
                    ' Quantity: with parameters, the Cantitate text is evaluated as a formula over
                    ' ParametriiCalculati. Without them, '.' is replaced by the current culture's
                    ' decimal separator before parsing, so '1.5' reads as 1.5 under a culture that
                    ' uses a comma.
                    If areParametriNc Then
                        valCant = frmValoriParametriiNorma.calculFormulaCant(dr.Item("Cantitate").ToString, ParametriiCalculati)
                    Else
                        valCant = Optim.getDecimalValue(dr.Item("Cantitate").ToString.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                    End If

                    ' The child group is attached to the norm's parent group at the component's
                    ' Pozitie, with both the computed quantity and the original Cantitate text.
                    utilEdDev.AtasareGrupResursalaParinti(cmm, codDecont, codDeviz, codGrupResursaLocal, codNormaCompusaLocal, pozitieInDeviz, CInt(dr.Item("pozitie")), valCant, dr.Item("Cantitate").ToString)

                ' 'D' resources are added to the deviz and linked straight under the norm's group
                ' with Sursa "D".
                Case "D"
                    Dim cantitateBruta1 As Decimal = 0
                    If areParametriNc Then
                        cantitateBruta1 = frmValoriParametriiNorma.calculFormulaCant(dr.Item("Cantitate").ToString, ParametriiCalculati)
                    Else
                        cantitateBruta1 = Optim.getDecimalValue(dr.Item("Cantitate").ToString.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                    End If

                    Dim codGrupResursaLocal_CareEsteC1 As Long = utilEdDev.AdaugareResursaInDeviz(cmm, codDecont, codDeviz, CLng(dr.Item("cod")), CInt(dr.Item("Tip")), codBazaPret, False)
                    utilEdDev.AtasareResursaLaGrupResursa(cmm, codDecont, codDeviz, codNormaCompusaLocal, pozitieInDeviz, codGrupResursaLocal_CareEsteC1, CLng(dr.Item("Pozitie")), cantitateBruta1, "D", dr.Item("Cantitate").ToString)

                ' 'L' resources belong to a component variant. They are linked under the group
                ' code that the variant row stored earlier in codGrupResursa, with Sursa "L".
                Case "L"

                    Dim cantitateBruta1 As Decimal = 0
                    If areParametriNc Then
                        cantitateBruta1 = frmValoriParametriiNorma.calculFormulaCant(dr.Item("Cantitate").ToString, ParametriiCalculati)
                    Else
                        cantitateBruta1 = Optim.getDecimalValue(dr.Item("Cantitate").ToString.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                    End If

                    Dim codGrupResursaLocal_CareEsteC1 As Long = utilEdDev.AdaugareResursaInDeviz(cmm, codDecont, codDeviz, CLng(dr.Item("cod")), CInt(dr.Item("Tip")), codBazaPret, False)
                    utilEdDev.AtasareResursaLaGrupResursa(cmm, codDecont, codDeviz, CLng(dr.Item("codGrupResursa")), pozitieInDeviz, codGrupResursaLocal_CareEsteC1, CLng(dr.Item("Pozitie")), cantitateBruta1, "L", dr.Item("Cantitate").ToString)
            End Select
        Next
        ' Runs after all components. SetValori is Nothing when no dialog was shown, and then only
        ' the parameter definitions are copied.
        adaugaParametriiNCLaDeviz(codDecont, codDeviz, codNormaCompusa, pozitieInDeviz, codNormaCompusaLocal, SetValori, cmm)

        Return codNormaCompusaLocal
    End Function

    ''' <summary>
    ''' Builds a group row from a resource already in the deviz or decont. The code starts as
    ''' codResursa and is replaced from getCodMax when it is taken at this position, as on the
    ''' variant path. Simbol, Denumire, DenumireAlternativa and UM come from the resource row, Tip
    ''' is sursa, and Nivel is nivel. If no such resource row exists, the INSERT…SELECT writes
    ''' nothing, yet the code is still returned.
    ''' </summary>
    Public Shared Function CreareGrupResursaDinResursa(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal pozitieInDeviz As Long, ByVal nivel As Long, ByVal sursa As String) As Long
        Dim codGrupResursa As Long
        Dim sqlString As String
        Dim GrupResursa As String
        Dim Resurse As String
        If codDecont = 0 Then
            GrupResursa = "GrupResursa"
            Resurse = "Resursa"
        Else
            GrupResursa = "GrupResursaDecont"
            Resurse = "ResursaDecont"
        End If

        codGrupResursa = codResursa

        sqlString = _
         "   SELECT COUNT(codGrupResursa) " & vbCrLf & _
         "   FROM " & GrupResursa & vbCrLf & _
         "   WHERE codGrupResursa=" & codGrupResursa & vbCrLf & _
         "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
         "       AND codDeviz=" & codDeviz & _
         IIf(codDecont <> 0, vbCrLf & "       AND codDecont=" & codDecont, "").ToString

        If CInt(utilDB.executeScalar(sqlString, cmm)) > 0 Then
            codGrupResursa = New clsGetCod(GrupResursa, _
                "codGrupResursa", _
                cmm).getCodMax
        End If

        ' codSursa is set to codGrupResursa, so after a collision it holds the replacement code
        ' rather than codResursa.
        sqlString = _
         "   INSERT INTO " & GrupResursa & vbCrLf & _
         "       (" & vbCrLf & _
         "           " & IIf(codDecont <> 0, "codDecont, ", "").ToString & _
                    "codDeviz, " & vbCrLf & _
         "           PozitieInDeviz, codGrupResursa, codSursa, Nivel, " & vbCrLf & _
         "           Simbol, Tip, Denumire, DenumireAlternativa, UM, DistantaParcursa" & vbCrLf & _
         "       )" & vbCrLf & _
         "   SELECT " & vbCrLf & _
         "       " & IIf(codDecont <> 0, codDecont.ToString & ", ", "").ToString & _
                        codDeviz & ", " & vbCrLf & _
         "       " & pozitieInDeviz & ", " & codGrupResursa & ", " & codGrupResursa & ", " & nivel & ", " & vbCrLf & _
         "       Simbol, '" & Replace(sursa, "'", "''") & "', Denumire, DenumireAlternativa, UM, 1 " & vbCrLf & _
         "   FROM " & Resurse & vbCrLf & _
         "   WHERE codResursa=" & codResursa & vbCrLf & _
         "       AND codDeviz=" & codDeviz & _
         IIf(codDecont <> 0, vbCrLf & "       AND codDecont=" & codDecont, "").ToString

        utilDB.executeNonQuery(sqlString, cmm)
        Return codGrupResursa
    End Function


    ''' <summary>
    ''' Copies the parameter definitions of codNormaCompusa into the per-deviz table under group
    ''' codNormaCompusaLocal and pozitieInDeviz. If a value-set table was supplied, it then inserts
    ''' one value row per entry. The decont tables are used when codDecont is nonzero.
    ''' </summary>
    Public Shared Sub adaugaParametriiNCLaDeviz(ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codNormaCompusa As Long, ByVal pozitieInDeviz As Long, ByVal codNormaCompusaLocal As Long, ByRef dtSetValoriParam As dsNormeCompuse.Valori_ParametriNCDataTable, ByRef cmm As SqlCommand)
        Dim NoRowsDone As Integer
        Dim sql As String = ""
        Dim ParNcParent As String = "ParametriiNC_GrupResursa"
        Dim ValoriParam As String = "Valori_ParametriNC"
        If codDecont <> 0 Then
            ParNcParent = "ParametriiNC_GrupResursaDecont"
            ValoriParam = "Valori_ParametriNC_Decont"
        End If

        sql = "INSERT INTO " & _
            ParNcParent & _
            " (" & _
            IIf(codDecont <> 0, "codDecont,", "").ToString & _
            " codDeviz, codGrupResursa, codParametruNC, " & vbCrLf & _
            "   PozitieInDeviz, Denumire, Formula, Simbol, UM, Pozitie) " & vbCrLf & _
            "SELECT " & _
                IIf(codDecont <> 0, codDecont & " AS codDecont, ", "").ToString & _
                codDeviz.ToString & " AS codDeviz , " & vbCrLf & _
                "   " & codNormaCompusaLocal.ToString & " AS codGrupResursa, codParametruNC, " & pozitieInDeviz & " AS PozitieInDeviz, " & vbCrLf & _
                "   Denumire, Formula, Simbol, UM, Pozitie " & vbCrLf & _
            "FROM ParametriiNC " & vbCrLf & _
                "WHERE codNormaCompusa = " & codNormaCompusa.ToString
        NoRowsDone = utilDB.executeNonQuery(sql, cmm)

        NoRowsDone += 1

        ' Each value row gets its own code from a clsGetCod built on cmm's connection and
        ' transaction. DenumireSet passes through utilDB.OptimizareStrForSql and Valoare through
        ' utilDB.VirgulaInPunctDec before they are placed in the SQL text.
        If dtSetValoriParam IsNot Nothing Then
            Dim codValoareParametru As Long

            For Each dr As dsNormeCompuse.Valori_ParametriNCRow In dtSetValoriParam.Select
                Dim sgc As clsGetCod = New clsGetCod(ValoriParam, "codValoareParametru", cmm.Connection, cmm.Transaction)
                codValoareParametru = sgc.getCodMax()
                cmm.CommandText = "INSERT INTO " & _
                    ValoriParam & _
                    " (" & _
                    IIf(codDecont <> 0, "codDecont,", "").ToString & _
                    " codDeviz, " & _
                    "codGrupResursa, " & _
                    "codParametruNC, " & _
                    "codValoareParametru, " & _
                    "DenumireSet, " & _
                    "PozitieInDeviz, " & _
                    "Valoare)" & vbCrLf & _
                    "VALUES (" & _
                        IIf(codDecont <> 0, codDecont & ", ", "").ToString & _
                        codDeviz.ToString & ", " & _
                        codNormaCompusaLocal.ToString & ", " & _
                        dr.codParametruNC.ToString & ", " & _
                        codValoareParametru.ToString & ", " & _
                        "'" & utilDB.OptimizareStrForSql(dr.DenumireSet, True) & "', " & _
                        pozitieInDeviz.ToString & ", " & _
                        utilDB.VirgulaInPunctDec(dr.Valoare) & _
                        ")"
                cmm.ExecuteNonQuery()
            Next
        End If

    End Sub


    ''' <summary>
    ''' Holds the material wizard created for each MaterialOferta selection in
    ''' adaugResursaDinLista_CareEste; as a Shared field it keeps the last instance after the call
    ''' returns.
    ''' </summary>
    Private Shared WithEvents _frmMatDinOfe As WizAdaugModifResurse

    ''' <summary>
    ''' Resolves each list-type entry (Tip 5) linked to the group at pozitieInDeviz by opening a
    ''' selection dialog for it, in PozitieInArticol and then codSursa order. The preset quantity is
    ''' the link's Cantitate for a deviz; for a decont it is Ofertat, or Adaugat when Ofertat is
    ''' NULL. Returns the result of the last dialog call, or 0 when the group has no list entries.
    ''' </summary>
    Public Shared Function adaugResursaDinLista(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal textDenumireAfisata As String, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal codBazaPret As Long, ByVal afiseazaColoanaPreturi As Boolean) As Long
        Dim SQLstring As String
        Dim Cantitate As String
        Dim AdaugatField As String
        Dim GrupResursa As String
        Dim ResLink As String
        Dim Resurse As String

        ' AdaugatField equals Cantitate for a deviz, so only the decont query adds a second
        ' quantity column.
        If codDecont = 0 Then
            GrupResursa = "GrupResursa"
            ResLink = "Link_GrupResursa_Resursa"
            Resurse = "Resursa"
            Cantitate = "Cantitate"
            AdaugatField = "Cantitate"
        Else
            GrupResursa = "GrupResursaDecont"
            ResLink = "Link_GrupResursaDecont_ResursaDecont"
            Resurse = "ResursaDecont"
            Cantitate = "Ofertat"
            AdaugatField = "Adaugat"
        End If

        Dim drl As DataRow
        SQLstring = "" & _
            "   SELECT R.codSursa, L_GR_R.PozitieInArticol, " & vbCrLf & _
                        "       L_GR_R." & Cantitate & IIf(codDecont <> 0, ", L_GR_R." & AdaugatField, "").ToString & vbCrLf & _
                        "       , L_GR_R.FiltruResurse, L_GR_R.FiltruUM, L_GR_R.PozitieImplicit" & vbCrLf & _
                        "   FROM  " & Resurse & " R INNER JOIN " & ResLink & " L_GR_R" & vbCrLf & _
                        "        ON R.codResursa = L_GR_R.codResursa " & vbCrLf & _
                        "       AND R.codDeviz = L_GR_R.codDeviz" & vbCrLf & _
                        IIf(codDecont <> 0, "       AND R.codDecont = L_GR_R.codDecont" & vbCrLf, "").ToString & _
                        "   WHERE R.Tip=5 " & vbCrLf & _
                        "       AND L_GR_R.codGrupResursa=" & codGrupResursa & vbCrLf & _
                        "       AND L_GR_R.PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
                        "       AND L_GR_R.codDeviz=" & codDeviz & _
                        IIf(codDecont <> 0, vbCrLf & "       AND L_GR_R.codDecont=" & codDecont, "").ToString & vbCrLf & _
                        "   ORDER BY L_GR_R.PozitieInArticol, R.codSursa"

        Dim da As SqlDataAdapter = New SqlDataAdapter(cmm)
        da.SelectCommand.CommandText = SQLstring
        Dim DT As DataTable = New DataTable
        da.Fill(DT)

        Dim codGrupResursaCareEste As Long = 0
        Dim valresapr As Decimal
        For Each drl In DT.Select("", "PozitieInArticol")
            ' The Adaugat fallback is read only for a decont; a deviz row always uses Cantitate.
            If codDecont <> 0 And IsDBNull(drl.Item(Cantitate)) Then
                valresapr = CDec(drl.Item(AdaugatField))
            Else
                valresapr = CDec(drl.Item(Cantitate))
            End If
            ' The list resource's codSursa selects the list whose members are offered, and the
            ' link's filters and default position preset the dialog.
            codGrupResursaCareEste = adaugResursaDinLista_CareEste(cmm, codDecont, codDeviz, textDenumireAfisata, codGrupResursa, pozitieInDeviz, codBazaPret, valresapr, GarneTo.Utilitare.Optim.getLongValue(drl.Item("codSursa")), drl.Item("filtruResurse").ToString, drl.Item("filtruUM").ToString, GarneTo.Utilitare.Optim.getLongValue(drl.Item("PozitieImplicit")), afiseazaColoanaPreturi)

        Next
        Return codGrupResursaCareEste
    End Function

    ''' <summary>
    ''' Opens the list dialog for codLista, then adds each selected entry under codGrupResursa at
    ''' one shared position. Variants become nested groups with their own lists resolved; other
    ''' types become resources linked with Sursa "L". Offer materials and offer equipment first go
    ''' through a creation step that yields the resource code to add, and may be appended to the
    ''' list. Returns the code set by the last processed entry, or 0 if the dialog is not confirmed.
    ''' </summary>
    Public Shared Function adaugResursaDinLista_CareEste(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal textDenumireAfisata As String, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal codBazaPret As Long, ByVal cantitatelista As Decimal, ByVal codLista As Long, ByVal filtruResurse As String, ByVal filtruUM As String, ByVal PozitieImplicit As Long, ByVal afiseazaColoanaPreturi As Boolean) As Long
        Dim SQLstring As String
        Dim ResLink As String
        Dim GrupResursaParinti As String
        Dim GrupResursa As String
        Dim tipResursaCareEste As Long = 0

        If codDecont = 0 Then
            GrupResursa = "GrupResursa"
            ResLink = "Link_GrupResursa_Resursa"
            GrupResursaParinti = "GrupResursaParinti"
        Else
            GrupResursa = "GrupResursaDecont"
            ResLink = "Link_GrupResursaDecont_ResursaDecont"
            GrupResursaParinti = "GrupResursaParintiDecont"
        End If
        Dim frmAddrs As frmAddArtNew

        frmAddrs = frmAddArtNew.getInstanceResursaLista(codLista, textDenumireAfisata, afiseazaColoanaPreturi)
        frmAddrs.cantitateResursaSelectat = cantitatelista
        ' Each preset has its own empty Try/Catch, so a value the form rejects leaves only that
        ' preset unset and the dialog still opens.
        Try
            frmAddrs.cmbFiltrare_Text = filtruResurse
        Catch
        End Try
        Try
            frmAddrs.FiltruUM = filtruUM
        Catch
        End Try
        Try
            frmAddrs.PozitieImplicit = PozitieImplicit
        Catch
        End Try

        frmAddrs.General_Checked = True

        Dim codGrupResursaCareEste As Long = 0
        If frmAddrs.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pozArtLista As Long = 0
            Dim pozPareLista As Long
            Dim codResursa As Long

            ' Position for the new entries: the highest PozitieInArticol of the group's links,
            ' floored at 100000 and raised to the highest PozitieInParinte among the group's
            ' parent rows, plus 1. Example: links up to 12 and no parent rows give 100001; links
            ' up to 100004 and parents up to 100007 give 100008. All entries selected in this
            ' dialog share this one position.
            SQLstring = "" & _
                 "   SELECT MAX(PozitieInArticol)" & vbCrLf & _
                 "   FROM " & ResLink & vbCrLf & _
                 "   WHERE   codGrupResursa=" & codGrupResursa & vbCrLf & _
                 "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
                 "       AND codDeviz=" & codDeviz & vbCrLf & _
                 IIf(codDecont <> 0, "       AND codDecont=" & codDecont & vbCrLf, "").ToString
            pozArtLista = Optim.getLongValue(utilDB.executeScalar(SQLstring, cmm))
            If pozArtLista < 100000 Then
                pozArtLista = 100000
            End If

            SQLstring = "" & _
                  "   SELECT MAX(PozitieInParinte)" & vbCrLf & _
                  "   FROM " & GrupResursaParinti & vbCrLf & _
                  "   WHERE   codGrupResursa=" & codGrupResursa & vbCrLf & _
                  "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
                  "       AND codDeviz=" & codDeviz & vbCrLf & _
                  IIf(codDecont <> 0, "       AND codDecont=" & codDecont & vbCrLf, "").ToString
            pozPareLista = Optim.getLongValue(utilDB.executeScalar(SQLstring, cmm))
            If pozArtLista < pozPareLista Then
                pozArtLista = pozPareLista
            End If
            pozArtLista += 1

            Dim rFoundValid As frmAddArtNew.ResurseSelectate
            ' rFoundValid.Cantitate is the quantity chosen for each entry; codResursa may be
            ' replaced by the conversion steps below.
            For Each rFoundValid In frmAddrs.getResurseSelectate
                codResursa = rFoundValid.codResursa

                ' Maps the selected type to the type actually inserted, with offer entries ending
                ' up as material or utilaj. tipResursaCareEste is declared outside the loop and
                ' keeps the last value assigned to it.
                Select Case rFoundValid.tipResursa
                    Case enum_TipResursaSelectat.material
                        tipResursaCareEste = enum_TipResursaSelectat.material
                    Case enum_TipResursaSelectat.MaterialOferta
                        ' An offer price code is traced to its offer material, and then the
                        ' offer's details are read. That read uses a new adapter on
                        ' utilDB.dataBaseConnectionString rather than cmm, so it runs on its own
                        ' connection, outside cmm's transaction. An offer without rows is skipped.
                        SQLstring = "SELECT     codMaterialOferta" & vbCrLf & _
                            "FROM         PretMaterialOferta" & vbCrLf & _
                            "WHERE     (codPretMaterialOferta = " & codResursa & ")"
                        Dim cod_Dictionar_Resursa As Long = CLng(utilDB.executeScalar(SQLstring, cmm))

                        SQLstring = "" & _
                            vbTab & "SELECT Link_MaterialOferta_CPSA.codCAEN, Link_MaterialOferta_CPSA.codCPSA, " & vbCrLf & _
                            vbTab & vbTab & "MaterialOferta.codEx, MaterialOferta.codPartener, MaterialOferta.Denumire, " & vbCrLf & _
                            vbTab & vbTab & "MaterialOferta.UM, PretMaterialOferta.*" & vbCrLf & _
                            vbTab & "FROM MaterialOferta INNER JOIN" & vbCrLf & _
                            vbTab & vbTab & "PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                            vbTab & vbTab & "Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta" & vbCrLf & _
                            vbTab & "WHERE PretMaterialOferta.codPretMaterialOferta=" & codResursa
                        Dim da As SqlDataAdapter = New SqlDataAdapter(SQLstring, utilDB.dataBaseConnectionString)
                        Dim dt As DataTable = New DataTable

                        da.Fill(dt)
                        If dt.Rows.Count = 0 Then
                            Continue For
                        End If
                        Dim dr As DataRow = dt.Rows(0)

                        Dim codCAEN As Long = Optim.getLongValue(dr.Item("codCAEN"), 0)
                        Dim codCPSA As Long = Optim.getLongValue(dr.Item("codCPSA"), 0)
                        ' The wizard is pre-filled from the offer with name, UM, price, currency
                        ' and external code. Weight is set to 1 for kg and 1000 for tona, compared
                        ' case-insensitively. The list, offer-attach and add-to controls are
                        ' disabled.
                        _frmMatDinOfe = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Creare material tehnologic")
                        _frmMatDinOfe.btnAdauga.Visible = False
                        _frmMatDinOfe.btnAdauga.Enabled = False
                        _frmMatDinOfe.txtDenMatTeh.Text = rFoundValid.Denumire.ToString
                        _frmMatDinOfe.txtDenMatTeh.Enabled = True
                        _frmMatDinOfe.cboUMMatTeh.Text = dr.Item("UM").ToString
                        _frmMatDinOfe.cboUMMatTeh.Enabled = True
                        _frmMatDinOfe.txtPretRef.Text = CStr(dr.Item("Pret"))
                        _frmMatDinOfe.cboMoneda.Text = CStr(dr.Item("Moneda"))
                        _frmMatDinOfe.txtCod.Text = Optim.getStringValue(dr.Item("codEx"))
                        If dr.Item("UM").ToString.ToLower.ToLower = "kg" Then
                            _frmMatDinOfe.txtGreutate.Text = "1"
                        End If
                        If dr.Item("UM").ToString.ToLower.ToLower = "tona" Then
                            _frmMatDinOfe.txtGreutate.Text = "1000"
                        End If
                        _frmMatDinOfe.cboLista.Enabled = False
                        _frmMatDinOfe.ckbAtasareOferta.Enabled = False
                        _frmMatDinOfe.chkAdaugIn.Enabled = False

                        ' Only a confirmed wizard continues; Cancel drops this entry.
                        If _frmMatDinOfe.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' getRaportUM asks for a conversion only when the wizard's UM differs
                            ' from the offer's. A result of -1 means the user cancelled that
                            ' question, and then no link between the new material and the offer is
                            ' written.
                            Dim raportred As Decimal = getRaportUM(_frmMatDinOfe.txtDenMatTeh.Text, _frmMatDinOfe.cboUMMatTeh.Text, rFoundValid.Denumire.ToString, dr.Item("UM").ToString)

                            codResursa = _frmMatDinOfe.codResursa

                            If raportred <> -1 Then
                                SQLstring = " " & _
                                    "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
                                    " VALUES (" & codResursa & ", " & cod_Dictionar_Resursa & ", " & utilDB.VirgulaInPunctDec(raportred) & ") "
                                utilDB.executeNonQuery(SQLstring, cmm)
                            End If
                            ' If the new material is not yet in the list, the user may append it
                            ' at the list's highest Pozitie + 1 (1 for an empty list), with Raport
                            ' 1 and Tip 0.
                            If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Link_ListaResurse_Material WHERE codListaResurse = " & codLista & " AND codMaterial = " & codResursa, cmm)) = 0 Then
                                If MessageBox.Show("Doriti adaugarea materialului '" & rFoundValid.Denumire & "' in lista de materiale?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    SQLstring = "INSERT INTO Link_ListaResurse_Material" & vbCrLf & _
                                                "                      (codListaResurse, codMaterial, Pozitie, Raport, Tip)" & vbCrLf & _
                                                "SELECT     " & codLista & " AS codListaResurse, " & codResursa & " AS codMaterial," & vbCrLf & _
                                                "   ISNULL(MAX(Link_ListaResurse_Material_1.Pozitie),0) + 1 AS Pozitie, 1 AS Raport, 0 AS Tip" & vbCrLf & _
                                                "FROM         Link_ListaResurse_Material AS Link_ListaResurse_Material_1" & vbCrLf & _
                                                "WHERE     (codListaResurse = " & codLista & ")"
                                    utilDB.executeNonQuery(SQLstring, cmm)
                                End If
                            End If
                            tipResursaCareEste = enum_TipResursaSelectat.material
                        Else
                            Continue For
                        End If
                    Case enum_TipResursaSelectat.manopera
                        tipResursaCareEste = enum_TipResursaSelectat.manopera
                    Case enum_TipResursaSelectat.utilaj
                        tipResursaCareEste = enum_TipResursaSelectat.utilaj
                    Case enum_TipResursaSelectat.UtilajOferta
                        ' Offer equipment goes through frmResurse.adaugareUtilajOferta on cmm's
                        ' connection and transaction, which returns the resource code used from
                        ' here on. The list-membership question then follows the same rule as for
                        ' materials.
                        SQLstring = "SELECT     codUtilajOferta" & vbCrLf & _
                            "FROM         PretUtilajOferta" & vbCrLf & _
                            "WHERE     (codPretUtilajOferta = " & codResursa & ")"
                        Dim cod_Dictionar_Resursa As Long = CLng(utilDB.executeScalar(SQLstring, cmm))

                        codResursa = frmResurse.adaugareUtilajOferta(cod_Dictionar_Resursa, codResursa, rFoundValid.Denumire, cmm.Connection, cmm.Transaction)

                        If CLng(utilDB.executeScalar("SELECT COUNT(*) FROM Link_ListaResurse_Utilaj WHERE codListaResurse = " & codLista & " AND codUtilaj = " & codResursa, cmm)) = 0 Then
                            If MessageBox.Show("Doriti adaugarea utilajului '" & rFoundValid.Denumire & "' in lista de utilaje?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                SQLstring = "INSERT INTO Link_ListaResurse_Utilaj" & vbCrLf & _
                                          "                  (codListaResurse, codUtilaj, Pozitie, Raport, Tip)" & vbCrLf & _
                                          "SELECT     " & codLista & " AS codListaResurse, " & codResursa & " AS codUtilaj," & vbCrLf & _
                                          "   " & vbTab & vbTab & "ISNULL(MAX(Link_ListaResurse_Utilaj_1.Pozitie),0) + 1 AS Pozitie, 1 AS Raport, 0 AS Tip" & vbCrLf & _
                                          "FROM         Link_ListaResurse_Utilaj AS Link_ListaResurse_Utilaj_1" & vbCrLf & _
                                          "WHERE     (codListaResurse = " & codLista & ")"
                                utilDB.executeNonQuery(SQLstring, cmm)
                            End If
                        End If
                        tipResursaCareEste = enum_TipResursaSelectat.utilaj
                    Case enum_TipResursaSelectat.transport
                        tipResursaCareEste = enum_TipResursaSelectat.transport
                    Case enum_TipResursaSelectat.lista
                        tipResursaCareEste = enum_TipResursaSelectat.lista
                    Case enum_TipResursaSelectat.varianta
                        tipResursaCareEste = enum_TipResursaSelectat.varianta
                End Select

                Select Case tipResursaCareEste
                    ' Type 0 is handled as a variant. It is added one level below the parent
                    ' group's Nivel with addResLista True, so its own list entries are resolved
                    ' recursively, and the new group is attached to the parent at pozArtLista with
                    ' the quantity chosen in the dialog.
                    Case 0
                        Dim nivel As Long
                        SQLstring = "" & _
                         "   SELECT nivel " & vbCrLf & _
                         "   FROM " & GrupResursa & vbCrLf & _
                         "   WHERE codGrupResursa=" & codGrupResursa & _
                            " AND PozitieInDeviz=" & pozitieInDeviz & _
                        "       AND codDeviz=" & codDeviz & _
                         IIf(codDecont <> 0, "       AND codDecont=" & codDecont & vbCrLf, "").ToString
                        ' Example: a parent at Nivel 1 gives the nested variant Nivel 2.
                        nivel = CInt(utilDB.executeScalar(SQLstring, cmm)) + 1

                        codGrupResursaCareEste = AdaugVariantaInDeviz(cmm, codDecont, codDeviz, rFoundValid.codResursa, pozitieInDeviz, nivel, True, codBazaPret, "")
                        utilEdDev.AtasareGrupResursalaParinti(cmm, codDecont, codDeviz, codGrupResursaCareEste, codGrupResursa, pozitieInDeviz, pozArtLista, rFoundValid.Cantitate, "")

                    ' Other types are added to the deviz as resources, where codResursa may be the
                    ' converted offer code, and are linked under codGrupResursa with Sursa "L" and
                    ' codLista.
                    Case Else
                        Dim codRescDeViz As Long

                        codRescDeViz = utilEdDev.AdaugareResursaInDeviz(cmm, codDecont, codDeviz, codResursa, tipResursaCareEste, codBazaPret, False)
                        utilEdDev.AtasareResursaLaGrupResursa(cmm, codDecont, codDeviz, codGrupResursa, pozitieInDeviz, codRescDeViz, pozArtLista, rFoundValid.Cantitate, "L", "", codLista)

                        codGrupResursaCareEste = codGrupResursa

                End Select

            Next
        End If
        Return codGrupResursaCareEste
    End Function

    ''' <summary>
    ''' Returns the factor between the units of two named items. The result is 1 when the units are
    ''' equal ignoring case, the entered Raport (or its inverse when Inversat is set) when the user
    ''' confirms, and -1 when the user cancels. Example: Raport 1000 with Inversat gives 0.001. The
    ''' dialog is disposed in both outcomes.
    ''' </summary>
    Public Shared Function getRaportUM(ByVal denumire1 As String, ByVal um1 As String, ByVal denumire2 As String, ByVal um2 As String) As Decimal
        Dim raportUM As Decimal = 1
        Dim frmRaport As frmRaportUM
        If um1.ToLower <> um2.ToLower Then
            frmRaport = New frmRaportUM("1 " & um2 & " " & denumire2, um1 & " " & denumire1, "?,???")
            If frmRaport.ShowDialog = Windows.Forms.DialogResult.OK Then
                If frmRaport.Inversat Then
                    raportUM = 1 / frmRaport.Raport
                Else
                    raportUM = frmRaport.Raport
                End If
            Else
                raportUM = -1
            End If
            frmRaport.Dispose()
        End If

        Return raportUM
    End Function

    ''' <summary>
    ''' Creates a top-level group (Nivel 1, codSursa 0) with a fresh code from getCodMax and the
    ''' given texts. Denumire fills both Denumire and DenumireAlternativa, and quotes are doubled.
    ''' With cuAtasareLaDeviz the group is also attached with Cantitate. Returns the new group code
    ''' whether or not it was attached.
    ''' </summary>
    Public Shared Function adaugareGrupResursaNou(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal pozitieInDeviz As Long, ByVal Sursa As String, ByVal Denumire As String, ByVal Simbol As String, ByVal UM As String, ByVal Cantitate As Decimal, ByVal cuAtasareLaDeviz As Boolean) As Long
        Dim codGrupResursa As Long = New clsGetCod(IIf(codDecont <> 0, "GrupResursaDecont", "GrupResursa").ToString, "codGrupResursa", cmm).getCodMax
        Dim SqlString As String


        SqlString = _
         "   INSERT INTO " & IIf(codDecont <> 0, "GrupResursaDecont", "GrupResursa").ToString & vbCrLf & _
         "       (" & vbCrLf & _
         "           " & IIf(codDecont <> 0, "codDecont,", " ").ToString & _
                     "codDeviz, " & vbCrLf & _
         "           PozitieInDeviz, codGrupResursa, codSursa, Nivel, " & vbCrLf & _
         "           Simbol, Tip, Denumire, DenumireAlternativa, UM, DistantaParcursa" & vbCrLf & _
         "       )" & vbCrLf & _
         "   VALUES " & vbCrLf & _
         "       (" & vbCrLf & _
         "           " & IIf(codDecont <> 0, codDecont & ", ", "").ToString & _
                    codDeviz & ", " & vbCrLf & _
         "           " & pozitieInDeviz & ", " & codGrupResursa & ", 0, 1, " & vbCrLf & _
         "           '" & Replace(Simbol, "'", "''") & "', '" & Replace(Sursa, "'", "''") & "','" & Replace(Denumire, "'", "''") & "', '" & Replace(Denumire, "'", "''") & "', '" & Replace(UM, "'", "''") & "', 1 " & vbCrLf & _
         "       )"
        utilDB.executeNonQuery(SqlString, cmm)

        If cuAtasareLaDeviz Then
            utilEdDev.atasareGrupResursaLaDeviz(cmm, codDecont, codDeviz, pozitieInDeviz, codGrupResursa, Cantitate)
        End If

        Return codGrupResursa
    End Function


    ''' <summary>
    ''' Inserts a free-standing resource of type tip with the given texts, weight, price and
    ''' currency under a code derived from tip, and returns that code. Catalogue fields get fixed
    ''' defaults: 'Diverse' groups, 'electric', source 'Furnizor excel'. Offer fields repeat Simbol,
    ''' Denumire and UM, and both price dates are today.
    ''' </summary>
    Public Shared Function AdaugareResursaNoua(ByRef cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal tip As Long, ByVal Denumire As String, ByVal Simbol As String, ByVal UM As String, ByVal Greutate As Decimal, _
    ByVal Pret As Decimal, ByVal moneda As String, ByVal ResursaNouaPeDB As Boolean) As Long
        ' Start code = (tip + 0.9) × 100000000 + 1, computed in Double; tip 1 gives 190000001 and
        ' tip 3 gives 390000001.
        Dim codResursaNoua As Long = GarneTo.Utilitare.Optim.getLongValue((((CDbl(New Decimal(tip)) + 0.9R) * 100000000.0R) + 1.0R))
        Dim codResMax As Long = 0

        ' Probes upward one code at a time until a free one is found, running one COUNT per probe.
        ' With ResursaNouaPeDB the code must be free across the whole table; otherwise only within
        ' this deviz.
        While (Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM " & IIf(codDecont <> 0, "ResursaDecont", "Resursa").ToString & " WHERE codResursa=" & codResursaNoua & IIf(ResursaNouaPeDB, "", " AND codDeviz=" & codDeviz).ToString, cmm)) > 0)
            codResursaNoua = (codResursaNoua + 1)
        End While
        ' codBazaPret and codSursa are written as 0, and IndexPretReferinta and codPretSursa as
        ' NULL.
        Dim sqlAdaugareRes As String = "" & _
                "   INSERT INTO " & IIf(codDecont <> 0, "ResursaDecont", "Resursa").ToString & vbCrLf & _
                "   (" & vbCrLf & _
                "         codDeviz" & vbCrLf & _
                        IIf(codDecont <> 0, "       , codDecont" & vbCrLf, "").ToString & _
                "       , codBazaPret" & vbCrLf & _
                "       , codResursa" & vbCrLf & _
                "       , codSursa" & vbCrLf & _
                "       , Tip" & vbCrLf & _
                "       , Simbol" & vbCrLf & _
                "       , Denumire" & vbCrLf & _
                "       , UM" & vbCrLf & _
                "       , Greutate" & vbCrLf & _
                "       , codGrup1" & vbCrLf & _
                "       , DenumireGrup1" & vbCrLf & _
                "       , codGrup2" & vbCrLf & _
                "       , DenumireGrup2" & vbCrLf & _
                "       , Pret449" & vbCrLf & _
                "       , ConsumCarburant" & vbCrLf & _
                "       , TipUtilaj" & vbCrLf & _
                "       , SimbolOferta" & vbCrLf & _
                "       , DenumireOferta" & vbCrLf & _
                "       , UMOferta" & vbCrLf & _
                "       , codGrup1Oferta" & vbCrLf & _
                "       , DenumireGrup1Oferta" & vbCrLf & _
                "       , codGrup2Oferta" & vbCrLf & _
                "       , DenumireGrup2Oferta" & vbCrLf & _
                "       , Pret" & vbCrLf & _
                "       , Moneda" & vbCrLf & _
                "       , DataPret" & vbCrLf & _
                "       , codPartener" & vbCrLf & _
                "       , DenumirePartener" & vbCrLf & _
                "       , DataSetarePret" & vbCrLf & _
                "       , SursaPret" & vbCrLf & _
                "       , IndexPretReferinta" & vbCrLf & _
                "       , codPretSursa" & vbCrLf & _
                "       , DenumireAuto" & vbCrLf & _
                "       , PretAuto" & vbCrLf & _
                "       , MonedaPretAuto" & vbCrLf & _
                "       , DataPretAuto" & vbCrLf & _
                "       , DistantaAuto" & vbCrLf & _
                "       , TipAuto" & vbCrLf & _
                "       , VitezaAuto" & vbCrLf & _
                "       , MonedaCarburant" & vbCrLf & _
                "       , PretCarburant" & vbCrLf & _
                "       , DenumireAlternativa " & vbCrLf & _
                "   )" & vbCrLf & _
                "   VALUES " & vbCrLf & _
                "   (" & vbCrLf & _
                "         " & codDeviz & vbCrLf & _
                        IIf(codDecont <> 0, "       , " & codDecont & vbCrLf, "").ToString & _
                "       , 0" & vbCrLf & _
                "       , " & codResursaNoua & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , " & tip & vbCrLf & _
                "       , '" & utilDB.OptimizareStrForSql(Simbol, True) & "'" & vbCrLf & _
                "       , '" & utilDB.OptimizareStrForSql(Denumire, True) & "'" & vbCrLf & _
                "       , '" & utilDB.OptimizareStrForSql(UM, True) & "'" & vbCrLf & _
                "       , " & utilDB.VirgulaInPunctDec(Greutate) & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , 'Diverse'" & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , 'Diverse'" & vbCrLf & _
                "       , 1" & vbCrLf & _
                "       , 1" & vbCrLf & _
                "       , 'electric'" & vbCrLf & _
                "       , '" & utilDB.OptimizareStrForSql(Simbol, True) & "'" & vbCrLf & _
                "       , '" & utilDB.OptimizareStrForSql(Denumire, True) & "'" & vbCrLf & _
                "       , '" & utilDB.OptimizareStrForSql(UM, True) & "'" & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , 'Diverse'" & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , 'Diverse'" & vbCrLf & _
                "       , " & utilDB.VirgulaInPunctDec(Pret) & vbCrLf & _
                "       , '" & Replace(moneda, "'", "''") & "'" & vbCrLf & _
                "       , " & Optim.DataInString(Today) & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , 'Furnizor excel'" & vbCrLf & _
                "       , " & Optim.DataInString(Today) & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , ''" & vbCrLf & _
                "       , 0" & vbCrLf & _
                "       , ''" & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , NULL" & vbCrLf & _
                "       , '" & utilDB.OptimizareStrForSql(Denumire, True) & "'" & vbCrLf & _
                "   )"
        utilDB.executeNonQuery(sqlAdaugareRes, cmm)

        Return codResursaNoua

    End Function


    ''' <summary>
    ''' Imports a quantity list from an Excel sheet into the deviz or decont. After an explanation
    ''' dialog and the choice of file and sheet, the rows are validated and their Simbol values
    ''' resolved to codes. Each resolved row is then added with AdaugareInDeviz at its Pozitie
    ''' shifted by IncrementPozitie, with the sheet's Denumire as alternative name. A cancel at any
    ''' of the dialogs ends the import before anything is written.
    ''' </summary>
    Public Shared Sub ImportLCLExcel(ByVal EdDevizDataBaseConnectionString As String, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codBazaPret As Long, ByVal IncrementPozitie As Long)

        Dim frmIesireInNume As msgMesaj = New msgMesaj("Import liste cantitati de lucrari din Excel", "Aceasta optiune va este folositoare in conditiile in care primiti de la parteneri liste cu cantitati de lucrari in format Excel. Aceasta lista de cantitati de lucrari va fi importata in cadrul unui singur deviz dumneavoastra avand apoi posibilitatea sa impartiti acea lista in mai multe devize folosind functia Copy/Paste." & vbCrLf & _
            vbCrLf & _
            "Pentru a putea importa aceasta lista ea trebuie sa fie formatata pe 5 coloane: pozitie, simbol, denumire, UM(unitate de masura) si cnt(cantitate). Este necesar sa existe capul de tabel cu denumirile coloanelor de mai sus.Importul se face dintr-o singura foaie denumita anterior de dumneavoastra 'Sursa'." & vbCrLf & _
            vbCrLf & _
            "Recomandare: utilizati un deviz nou pentru import.")
        ' The message window is made 100 pixels taller before it is shown.
        frmIesireInNume.Height += 100
        frmIesireInNume.ShowDialog()
        If frmIesireInNume.DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim FileName As String

        Dim OFD As OpenFileDialog = New OpenFileDialog
        OFD.InitialDirectory = Application.StartupPath
        OFD.Title = "Alegeti fisierul din care doriti sa importati..."
        OFD.Filter = "Microsoft Excel files (*.xls)|*.xls"
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileName = OFD.FileName
            Dim cn As Odbc.OdbcConnection = New Odbc.OdbcConnection
            Dim aCmd As OleDb.OleDbDataReader
            Dim frslSelectSheet As frmSelectFromList
            Dim strSelect As String
            ' Reads the workbook through the ODBC Excel driver, with the chosen file as Dbq.
            cn.ConnectionString = "Driver={Microsoft Excel Driver (*.xls, *.xlsx, *.xlsm, *.xlsb)}; Dbq=" & FileName & ";"
            aCmd = Nothing
            strSelect = ""
            cn.Open()


            Dim dsFoiXLS As DataTable
            dsFoiXLS = cn.GetSchema("Tables")

            ' GetSchema lists worksheets with a trailing '$'. Those are kept with the '$' removed
            ' for display, other entries are deleted, and AcceptChanges drops the deleted rows
            ' before the list is shown. The '$' is added back in the query.
            For Each dr As DataRow In dsFoiXLS.Select
                If dr.Item("TABLE_NAME").ToString.EndsWith("$") Then
                    dr.Item("TABLE_NAME") = dr.Item("TABLE_NAME").ToString.Substring(0, dr.Item("TABLE_NAME").ToString.Length - 1)
                Else
                    dr.Delete()
                End If
            Next
            dsFoiXLS.AcceptChanges()
            frslSelectSheet = New frmSelectFromList(dsFoiXLS, "Alegeti foaia din care doriti sa faceti importul cantitatilor", "TABLE_NAME", "TABLE_NAME")
            If frslSelectSheet.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim NumeFoaie As String
                Dim ErrImport As String
                NumeFoaie = frslSelectSheet.SelectedDisplayMember.ToString.Trim
                ' Rows are read when any of Pozitie, Tip, Denumire or Cnt is filled, so blank
                ' lines drop out. codResursaAdd starts at 0 and is later set to the resolved code.
                strSelect = "SELECT *, 0 AS codResursaAdd " & vbCrLf & _
                "   FROM [" & NumeFoaie & "$]" & vbCrLf & _
                "   WHERE  NOT (Pozitie IS NULL)" & vbCrLf & _
                "       OR NOT (Tip IS NULL)" & vbCrLf & _
                "       OR NOT (Denumire IS NULL)" & vbCrLf & _
                "       OR NOT (Cnt IS NULL)"
                Dim mycommand As System.Data.Odbc.OdbcDataAdapter = New System.Data.Odbc.OdbcDataAdapter(strSelect, cn)
                Dim dtDevize As DataTable = New DataTable

                mycommand.Fill(dtDevize)

                ' Layout or value errors stop the import and are shown; nothing is written to the
                ' database in that case.
                ErrImport = verificareValoriNeprecizateImportXLS(dtDevize)

                If ErrImport.Length > 0 Then
                    ErrImport = "" & _
                        "    Foaia Excel pe care doriti sa o importati are erori" & vbCrLf & _
                        "    Pentu a rezolva aceste eriori va trebui sa corectati fisierul excel foaia pe care doriti sa o importati" & vbCrLf & _
                        vbCrLf & _
                        vbCrLf & _
                        ErrImport
                    Dim frmErr As msgErr
                    frmErr = New msgErr(ErrImport, "Verificare Foaie " & NumeFoaie & " din fisierul excel")
                    frmErr.ShowDialog()
                Else
                    Dim cn1 As SqlConnection = New SqlConnection(EdDevizDataBaseConnectionString)
                    cn1.Open()
                    Dim cmdR2 As SqlClient.SqlCommand = New SqlClient.SqlCommand("", cn1)

                    ' Both values are in seconds, so each statement gets the connection's timeout
                    ' as its limit.
                    cmdR2.CommandTimeout = cn1.ConnectionTimeout


                    ' Also writes the resolved code, or NULL, into each row's codResursaAdd.
                    ErrImport = verificareExistentaResurseInDB(dtDevize, cmdR2)
                    Dim frmErr1 As msgErr
                    frmErr1 = New msgErr("" & _
                            "    Foaia Excel pe care doriti sa o importati are resurse care nu exista in baza de date:" & vbCrLf & _
                            vbCrLf & _
                            vbCrLf & _
                            ErrImport & vbCrLf & _
                            vbCrLf & _
                            "Doriti sa continuati fara adagarea acestor resurse?", _
                            "Verificare Foaie " & NumeFoaie & " din fisierul excel")


                    ' The missing-resources dialog is built in all cases but shown only when
                    ' something is missing. OK continues, and the unresolved rows are left out
                    ' because their codResursaAdd is NULL and the filter below excludes them.
                    If ErrImport.Length = 0 OrElse (ErrImport.Length > 0 AndAlso frmErr1.ShowDialog = Windows.Forms.DialogResult.OK) Then


                        Dim dr As DataRow
                        Dim codResursa As Long
                        Dim cantitateBrutaImportXLS As Decimal
                        Dim pozitieInDeviz As Long
                        Dim tipResursaImportXLS As enum_TipResursaSelectat
                        ' Rows of types that verificareExistentaResurseInDB does not resolve keep
                        ' codResursaAdd 0 and are skipped as well.
                        For Each dr In dtDevize.Select("codResursaAdd<>0")

                            codResursa = Optim.getLongValue(dr.Item("codResursaAdd"))
                            tipResursaImportXLS = CType(Optim.getLongValue(dr.Item("Tip")), enum_TipResursaSelectat)

                            ' Example: Pozitie 3 with IncrementPozitie 1000 goes to position 1003.
                            ' Each row is added at level 1, with Cnt as quantity and without list
                            ' resolution.
                            pozitieInDeviz = Optim.getLongValue(dr.Item("Pozitie")) + IncrementPozitie
                            cantitateBrutaImportXLS = Optim.getDecimalValue(dr.Item("Cnt"))

                            Dim codGrupResursa As Long = AdaugareInDeviz(cmdR2, codDecont, codDeviz, codResursa, tipResursaImportXLS, pozitieInDeviz, 1, cantitateBrutaImportXLS, codBazaPret, False)

                            ' Uses the value AdaugareInDeviz returned as the group code.
                            utilEdDev.ModificareDenumireAlternativaGrupResursa(cmdR2, codDecont, codDeviz, codGrupResursa, pozitieInDeviz, dr.Item("Denumire").ToString)

                            ' The empty arms let material, manopera, utilaj and transport fall
                            ' through to renaming the resource in the recipe as well; variants and
                            ' other types skip that step.
                            Select Case tipResursaImportXLS
                                Case enum_TipResursaSelectat.material
                                Case enum_TipResursaSelectat.manopera
                                Case enum_TipResursaSelectat.utilaj
                                Case enum_TipResursaSelectat.transport
                                Case Else
                                    Continue For
                            End Select
                            utilEdDev.ModificareDenumireAlternativaResursaReteta(cmdR2, codDecont, codDeviz, codResursa, dr.Item("Denumire").ToString)
                        Next

                    End If
                    cn1.Close()
                End If
            End If
            cn.Dispose()
        End If
        OFD.Dispose()
    End Sub

    ''' <summary>
    ''' Checks the sheet's layout and values and returns the error text, which is empty when nothing
    ''' is wrong. Column names are matched case-sensitively, because String.Contains and
    ''' String.Replace do not follow Option Compare Text.
    ''' </summary>
    Private Shared Function verificareValoriNeprecizateImportXLS(ByVal dt As DataTable) As String
        Dim ErrLinie As String
        Dim ErrImport As String
        Dim NrLinie As Long

        Dim NrColoanaGenerice As String
        Dim StringColoane As String

        ErrImport = ""
        ' Each expected name is padded with one space on each side. Every column found is removed
        ' from this string and added to NrColoanaGenerice. Example: a sheet without Simbol leaves
        ' " Simbol ", which produces the missing-columns message; with all five present the string
        ' ends up empty.
        StringColoane = " Pozitie  Tip  Simbol  Denumire  Cnt "
        NrColoanaGenerice = ""
        For Each dc As DataColumn In dt.Columns
            If StringColoane.Contains(" " & dc.ColumnName & " ") Then
                StringColoane = StringColoane.Replace(" " & dc.ColumnName & " ", "")
                NrColoanaGenerice = NrColoanaGenerice & " " & dc.ColumnName & " "
            End If


        Next
        ' A nonzero Length converts to True here.
        If StringColoane.Length Then
            ErrImport &= vbCrLf & _
            "Foaia Excel selectata nu contine coloanele " & _
            StringColoane.Replace("  ", " ")
        End If

        NrColoanaGenerice = NrColoanaGenerice.Replace("  ", " ").Trim
        NrLinie = 0
        For Each dr As DataRow In dt.Select
            NrLinie += 1
            ErrLinie = ""
            For Each tmpColumnName As String In NrColoanaGenerice.Split(" "c)
                'error null sau not numeric
                If IsDBNull(dr.Item(tmpColumnName)) Then
                    ErrLinie = ErrLinie & vbCrLf & _
                        "     coloana:" & tmpColumnName & " - valoarea nu este precizata "
                Else
                    Select Case tmpColumnName
                        Case "Pozitie", "Tip", "Cnt"
                            If Not IsNumeric(dr.Item(tmpColumnName)) Then
                                ErrLinie = ErrLinie & vbCrLf & _
                                     "     coloana:" & tmpColumnName & " - valoarea nu este numerica (" & dr.Item(tmpColumnName).ToString
                            End If

                    End Select

                End If

            Next
            If ErrLinie.Length > 0 Then
                ErrImport &= vbCrLf & vbCrLf & _
                "Linia " & (NrLinie + 1).ToString & ErrLinie
            End If
        Next
        Return ErrImport

    End Function

    ''' <summary>
    ''' Looks up each row's code by Tip: variants by Simbol in Variante, and material, manopera,
    ''' utilaj and transport by codEx in their own tables, taking MAX when several rows share the
    ''' symbol. Other types are skipped and keep codResursaAdd 0. The code found, or NULL when
    ''' nothing matched, is written into codResursaAdd, and each miss adds a line to the returned
    ''' text.
    ''' </summary>
    Private Shared Function verificareExistentaResurseInDB(ByRef dt As DataTable, ByRef cmm As SqlClient.SqlCommand) As String
        Dim ErrImport As String = ""
        Dim NrLinie As Integer = 0
        Dim id_resusa_sql As String
        Dim codResLoc As Object
        For Each dr As DataRow In dt.Select
            NrLinie += 1
            Select Case GarneTo.Utilitare.Optim.getLongValue(dr.Item("Tip"))
                Case enum_TipResursaSelectat.varianta
                    id_resusa_sql = "" & _
                     "   SELECT MAX(codVarianta) AS codResursa " & vbCrLf & _
                     "   FROM Variante " & vbCrLf & _
                     "   WHERE Simbol='" & Replace(dr.Item("Simbol").ToString.Trim, "'", "''") & "'"
                Case enum_TipResursaSelectat.material
                    id_resusa_sql = "" & _
                     "   SELECT MAX(codMaterial) AS codResursa " & vbCrLf & _
                     "   FROM MaterialTehnologic " & vbCrLf & _
                     "   WHERE codEx='" & Replace(dr.Item("Simbol").ToString.Trim, "'", "''") & "'"

                Case enum_TipResursaSelectat.manopera
                    id_resusa_sql = "" & _
                     "   SELECT MAX(codManopera) AS codResursa " & vbCrLf & _
                     "   FROM Manopera " & vbCrLf & _
                     "   WHERE codEx='" & Replace(dr.Item("Simbol").ToString.Trim, "'", "''") & "'"

                Case enum_TipResursaSelectat.utilaj
                    id_resusa_sql = "" & _
                     "   SELECT MAX(codUtilaj) AS codResursa " & vbCrLf & _
                     "   FROM Utilaj " & vbCrLf & _
                     "   WHERE codEx='" & Replace(dr.Item("Simbol").ToString.Trim, "'", "''") & "'"
                Case enum_TipResursaSelectat.transport
                    id_resusa_sql = "" & _
                     "   SELECT MAX(codTransport) AS codResursa " & vbCrLf & _
                     "   FROM Transport " & vbCrLf & _
                     "   WHERE codEx='" & Replace(dr.Item("Simbol").ToString.Trim, "'", "''") & "'"
                Case Else
                    Continue For
            End Select
            codResLoc = utilDB.executeScalar(id_resusa_sql, cmm)

            ' MAX over no rows returns NULL, which arrives as DBNull and marks the row as not
            ' found; its line number counts the header the same way as in the value check.
            If IsDBNull(codResLoc) Then
                ErrImport &= vbCrLf & _
                   " Linia & " & (NrLinie + 1).ToString & _
                       ": Rsursa cu codul " & dr.Item("Simbol").ToString.Trim & " nu a fost gasita in baza de date"
            End If
            dr.Item("codResursaAdd") = codResLoc

        Next
        Return ErrImport

    End Function


End Class
