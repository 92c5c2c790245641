' Builds the text of one SQL query that returns a fixed tree of resource categories and reads no
' table. Every row is a SELECT of constants, and the rows are chained with UNION ALL. The first
' row is the root. Most other rows are category folders under it. The rest are blank placeholder
' rows hung under some folders, and their codes are negated so they differ from the folder codes.
' CodParinte links each row to its parent's CodNod. The application-rights flags decide which
' folders appear, and modGrupareOferte decides which placeholder goes under material offers.
Option Compare Text

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The query is assembled by appending fragments to SqlString in a fixed order, and the text is
    ''' returned without being run. Enum members concatenated with &amp; appear in the SQL as their
    ''' numeric values.
    ''' </summary>
    Public Function getSQLTreeResurse() As String

        ' The grouping-mode branch further down sets these two to the code and node type of the
        ' placeholder row under material offers.
        Dim Materiale As indexResurse
        Dim tipNodMateriale As TipNodTree

        ' Each fragment starts with a space and a line break, so adjacent fragments never run
        ' together into one SQL token.
        Dim SqlString As String = ""

        ' This first SELECT fixes the column names of the whole UNION. Every later SELECT must
        ' list the same 12 columns in the same order. The root is the only row with parent 0 and
        ' with Expanded set to -1; every other row has 0.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.Colectie & " AS CodNod, " & "0 AS CodParinte, 'Resurse' AS Denumire,   " & vbCrLf & _
        "	'Resurse' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    -1 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder," & TipNodTree.Top & " AS TipNod	   " & vbCrLf

        ' UNION ALL keeps every row as written. Each SELECT yields exactly one constant row.
        SqlString = SqlString & " " & vbCrLf & _
       "UNION ALL " + vbCrLf

        ' The Materiale code is also the parent of the MaterialeCAEN placeholder below.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.Materiale & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Materiale' AS Denumire,   " & vbCrLf & _
        "	'Materiale' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.Materiale & " AS TipNod	 " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf

        ' This folder's code is the parent of the -310000000 placeholder further down.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.ListeAnexeMateriale & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Liste anexe de materiale' AS Denumire,   " & vbCrLf & _
        "	'Liste anexe' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ListeAnexeMateriale & " AS TipNod	  " & vbCrLf


        ' The UNION ALL separator sits inside the If, so a user without price rights gets neither
        ' the separator nor the row and the SQL stays well formed.
        If GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Preturi Then

            SqlString = SqlString & " " & vbCrLf & _
         "UNION ALL " + vbCrLf

            ' The material-offers folder is the parent of the placeholder whose code is chosen by
            ' modGrupareOferte below.
            SqlString = SqlString & " " & vbCrLf & _
            "SELECT " & indexResurse.MatOferta & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Oferte de materiale' AS Denumire,   " & vbCrLf & _
            "	'Oferte de materiale' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
            "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.MatOferta & " AS TipNod	 " & vbCrLf

        End If

        SqlString = SqlString & " " & vbCrLf & _
         "UNION ALL " + vbCrLf

        ' The Manopera folder uses indexResurse.Manopera as its code. The blank child row built further
        ' down names the same member as its parent, so change both together.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.Manopera & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Manopera' AS Denumire,   " & vbCrLf & _
        "	'Manopera' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.Manopera & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf


        ' The Utilaje folder uses the literal 600000000 as its code. The final placeholder row
        ' names the same literal as its parent, so the two must change together.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & 600000000 & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Utilaje' AS Denumire,   " & vbCrLf & _
        "	'Utilaje' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.Utilaje & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
     "UNION ALL " + vbCrLf

        ' This code is the parent of the -910000000 placeholder further down.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.ListeAnexeUtilaje & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Liste anexe de utilaje' AS Denumire,   " & vbCrLf & _
        "	'Liste anexe de utilaje' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ListeAnexeUtilaje & " AS TipNod	  " & vbCrLf


        ' The same price-rights flag is tested again here. Each block carries its own separator,
        ' so either block can be removed on its own.
        If GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Preturi Then

            SqlString = SqlString & " " & vbCrLf & _
          "UNION ALL " + vbCrLf

            SqlString = SqlString & " " & vbCrLf & _
            "SELECT " & indexResurse.UtOferta & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Oferte de utilaje' AS Denumire,   " & vbCrLf & _
            "	'Oferte de utilaje' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
            "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.UtOferta & " AS TipNod	 " & vbCrLf

        End If


        If GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Preturi Then
            SqlString = SqlString & " " & vbCrLf & _
           "UNION ALL " + vbCrLf

            ' The MijlocTransport code is shown as "Transport fraht" with node type Fraht. It is
            ' also the parent of the MijlocTransportGrupa placeholder.
            SqlString = SqlString & " " & vbCrLf & _
            "SELECT " & indexResurse.MijlocTransport & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Transport fraht' AS Denumire,   " & vbCrLf & _
            "	'Fraht' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
            "   0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.Fraht & " AS TipNod " & vbCrLf
        End If

        SqlString = SqlString & " " & vbCrLf & _
       "UNION ALL " + vbCrLf

        ' The Transport code is the parent of the TransportGrupa placeholder below.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.Transport & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Transport' AS Denumire,   " & vbCrLf & _
        "	'Transport' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.Transport & " AS TipNod " & vbCrLf

        ' articole
        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf

        ' This is the parent of the -3100000000 placeholder that follows. Unlike the other
        ' folders, it gets no extra row of its own here.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.ListeAnexeArticole & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Liste anexe de articole' AS Denumire,   " & vbCrLf & _
        "	'Liste anexe' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ListeAnexeArticole & " AS TipNod	  " & vbCrLf


        'raport lemn
        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf

        ' The negation happens in SQL, not in VB: the text reads "(-1)*3100000000", which the
        ' database evaluates to -3100000000. The node type is the literal 201 rather than a
        ' TipNodTree member.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT distinct (-1)*" & 3100000000 & " AS CodNod, " & indexResurse.ListeAnexeArticole & " AS CodParinte,  " & vbCrLf & _
        "	' '  AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 201 & " AS TipNod	  " & vbCrLf


        ' The Echipamente folder appears only when the equipment right is set, and its separator
        ' is included in the same block.
        If GarneTo.FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Echipamente Then

            SqlString = SqlString & " " & vbCrLf & _
            "UNION ALL " + vbCrLf


            SqlString = SqlString & " " & vbCrLf & _
        "SELECT " & indexResurse.Echipamente & " AS CodNod, " & indexResurse.Colectie & " AS CodParinte, 'Echipamente' AS Denumire,   " & vbCrLf & _
        "	'Echipamente' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.Echipamente & " AS TipNod	   " & vbCrLf

        End If


        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf

        ' This placeholder repeats its parent folder's TipNod, ListeAnexeMateriale, instead of
        ' having a type of its own.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT distinct (-1)*" & 310000000 & " AS CodNod, " & indexResurse.ListeAnexeMateriale & " AS CodParinte,  " & vbCrLf & _
        "	' '  AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ListeAnexeMateriale & " AS TipNod	  " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
        "SELECT distinct (-1)*" & 910000000 & " AS CodNod, " & indexResurse.ListeAnexeUtilaje & " AS CodParinte,  " & vbCrLf & _
        "	' '  AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ListeAnexeUtilaje & " AS TipNod	  " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf


        ' The CodNod here is the negated MaterialeCAEN code, and its parent is the Materiale
        ' folder.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT distinct (-1)*" & indexResurse.MaterialeCAEN & " AS CodNod, " & indexResurse.Materiale & " AS CodParinte,  " & vbCrLf & _
        "	' ' AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.MaterialeCAEN & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
     "UNION ALL " + vbCrLf

        ' Judete picks the county code and node type, and CAEN picks the CAEN pair. The chosen
        ' pair feeds the next placeholder row.
        If modGrupareOferte = enum_grupareOferte.Judete Then
            Materiale = indexResurse.MatOfertaJudet
            tipNodMateriale = TipNodTree.MatOfertaJudet
        ElseIf modGrupareOferte = enum_grupareOferte.CAEN Then
            Materiale = indexResurse.MatOfertaCAEN
            tipNodMateriale = TipNodTree.MatOfertaCAEN
        End If

        ' For example, in Judete mode this emits "(-1)*" followed by the numeric value of
        ' MatOfertaJudet, with TipNod MatOfertaJudet, under the MatOferta folder.
        SqlString = SqlString & " " & vbCrLf & _
         "SELECT distinct (-1)*" & Materiale & " AS CodNod, " & indexResurse.MatOferta & " AS CodParinte,  " & vbCrLf & _
        "	' ' AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & tipNodMateriale & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
       "UNION ALL " + vbCrLf


        ' The utility-offers placeholder uses the literal 2100000000, negated in SQL, with node
        ' type 101, under the UtOferta folder.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT distinct (-1)*" & 2100000000 & " AS CodNod, " & indexResurse.UtOferta & " AS CodParinte,  " & vbCrLf & _
        "	' ' AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 101 & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
      "UNION ALL " + vbCrLf

        ' The CodNod here is the negated ManoperaCOR code, placed under the Manopera folder.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT distinct (-1)*" & indexResurse.ManoperaCOR & " AS CodNod, " & indexResurse.Manopera & " AS CodParinte,  " & vbCrLf & _
        "	' ' AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont,  " & vbCrLf & _
        "	-1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.ManoperaCOR & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
     "UNION ALL " + vbCrLf

        ' This placeholder uses an empty string for Denumire, where most other placeholders use a
        ' single space.
        SqlString = SqlString & " " & vbCrLf & _
        "SELECT distinct (-1)*" & indexResurse.TransportGrupa & " AS CodNod, " & indexResurse.Transport & " AS CodParinte, '' AS Denumire,   " & vbCrLf & _
        "	' ' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
        "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.TransportGrupa & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
        "UNION ALL " + vbCrLf

        ' The placeholder under the freight folder takes the FrahtGrupa node type, matching the
        ' Fraht type of its parent.
        SqlString = SqlString & " " & vbCrLf & _
     "SELECT distinct (-1)*" & indexResurse.MijlocTransportGrupa & " AS CodNod, " & indexResurse.MijlocTransport & " AS CodParinte, '' AS Denumire,   " & vbCrLf & _
     "	' ' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
     "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & TipNodTree.FrahtGrupa & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
    "UNION ALL " + vbCrLf

        ' This row's parent is the Echipamente code. The code is the literal 210000000, negated in
        ' SQL, and the node type is 11.
        SqlString = SqlString & " " & vbCrLf & _
     "SELECT distinct (-1)*" & 210000000 & " AS CodNod, " & indexResurse.Echipamente & " AS CodParinte, '' AS Denumire,   " & vbCrLf & _
     "	' ' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
     "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 11 & " AS TipNod " & vbCrLf

        SqlString = SqlString & " " & vbCrLf & _
    "UNION ALL " + vbCrLf

        ' This last SELECT ends without a line break, and nothing is appended after it. Its parent
        ' literal 600000000 must match the Utilaje folder's code.
        SqlString = SqlString & " " & vbCrLf & _
     "SELECT distinct (-1)*" & 610000000 & " AS CodNod, " & 600000000 & " AS CodParinte, '' AS Denumire,   " & vbCrLf & _
     "	' ' AS ToolTip, 'Black' AS CuloareFont, -1 AS ImageIndex, -1 AS SelectedImageIndex,   " & vbCrLf & _
     "    0 AS Expanded, 0 AS Simbol, ' ' AS SimbolAlfa, -1 AS IsFolder, " & 51 & " AS TipNod "

        ' The caller gets only the query text. Running it and turning its rows into tree nodes
        ' happen elsewhere.
        Return SqlString

    End Function

End Class
