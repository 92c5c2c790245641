' Rolls per-file option values for the current structure (_codStructura) up into the summary rows
' of _dtOptiuniPrototip, which are the rows with codFisier=-1. It also writes text edited in
' rtbEditIncheiere back to both the grid table and DsRapoarte1.Link_OptiuniRaportare_Structura,
' and expands or collapses a summary row's file rows through the Vizibil column. Most methods
' rebuild the grid with buildGridPrototip after they change those tables. With Option Compare
' Text, every String comparison done with <> or = in this file ignores case, so "abc" and "ABC"
' count as identical values.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each visible summary row, gathers the structure rows of every file row with the same
    ''' codOptiune and codSectiune. It then decides whether they all share one value. The counter i
    ''' runs across all files, not per file: the first structure row seeds valoare, and each later
    ''' row is compared with it. Example with three files holding "A", "A", "B": i=1 seeds "A"; i=2
    ''' matches and writes "A" to Valoare; i=3 differs, so ValoareIdentica becomes False and
    ''' valoareAdevar becomes False. The closing block then skips the row, and Valoare stays "A".
    ''' </summary>
    Private Sub setValoareOptiuneCumulata()
        Dim drOptiuniPrototip As DataRow()
        Dim drOptiuneStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow

        Dim drFisiereComponenta As DataRow()
        Dim valoare As Object
        Dim valoareAdevar As Boolean

        ' Only visible summary rows are processed; file rows (codFisier>-1) are read as the
        ' components of a summary row.
        drOptiuniPrototip = _dtOptiuniPrototip.Select("Vizibil=True AND codOptiune>-1 AND codFisier=-1")
        For Each drPrototip As DataRow In drOptiuniPrototip
            ' Reset for every summary row so that a value or mismatch from the previous option
            ' never carries over.
            valoare = Nothing
            valoareAdevar = True
            Dim i As Integer = 0

            ' Component file rows are matched on both codOptiune and codSectiune, so the same
            ' option in another section is aggregated separately.
            drFisiereComponenta = _dtOptiuniPrototip.Select("codOptiune=" & drPrototip("codOptiune").ToString & " AND codSectiune=" & drPrototip("codSectiune").ToString & " AND codFisier>-1")
            For Each drFisier As DataRow In drFisiereComponenta
                ' Matches the structure rows of this option, this file and the current structure;
                ' a file with no structure row adds nothing to i.
                For Each drBD As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & drPrototip("codOptiune").ToString & " AND codFisier=" & drFisier("codFisier").ToString & " AND codStructura=" & _codStructura)
                    drOptiuneStructura = drBD
                    'daca exista mai mult de 1 inregistrare in baza de date
                    i = i + 1
                    ' From the second structure row on, the value is compared with the one already
                    ' held instead of being taken as the seed.
                    If i > 1 Then
                        'select case dupa tipul optiunii si setare ValoareIdentica
                        Select Case CType(drPrototip("TipOptiune"), enOptiuneTip)
                            Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                                ' Exit For leaves only the loop over this file's structure rows.
                                ' The loop over files goes on, but valoareAdevar stays False, so
                                ' the final block no longer marks the row identical.
                                If valoare.ToString <> drOptiuneStructura.Valoare Then
                                    'daca exista macar o valoare diferita afisez valoare implicita
                                    drPrototip("ValoareIdentica") = False
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    'daca valorile sunt identice incarc ValoareaString
                                    valoare = drOptiuneStructura.Valoare
                                    drPrototip("Valoare") = drOptiuneStructura.Valoare
                                End If

                            Case enOptiuneTip.Bool
                                ' A stored "??" is rewritten to "False" in the structure row
                                ' itself, so the dataset row is changed and not just the compared
                                ' copy.
                                If drOptiuneStructura.Valoare = "??" Then drOptiuneStructura.Valoare = "False"
                                ' Both sides go through Optim.getBoolValue before comparing, so
                                ' the seed string from the first row and the converted value of
                                ' later rows are compared the same way.
                                If Optim.getBoolValue(valoare) <> Optim.getBoolValue(drOptiuneStructura.Valoare) Then
                                    drPrototip("ValoareIdentica") = False
                                    ' Only Bool options replace the shown value with "Nedefinit"
                                    ' on a mismatch; the other types keep the last matching value
                                    ' in Valoare.
                                    drPrototip("Valoare") = "Nedefinit"
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    ' From here on valoare holds the value returned by
                                    ' getBoolValue rather than the original string, and that is
                                    ' what the final block turns into text.
                                    valoare = Optim.getBoolValue(drOptiuneStructura.Valoare)
                                End If

                            Case enOptiuneTip.double_Lista
                                If valoare.ToString <> drOptiuneStructura.Valoare Then
                                    'daca exista macar o valoare diferita afisez valoare implicita
                                    drPrototip("ValoareIdentica") = False
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    'daca valorile sunt identice incarc ValoareaString
                                    valoare = drOptiuneStructura.Valoare
                                    drPrototip("Valoare") = drOptiuneStructura.Valoare
                                End If

                            Case enOptiuneTip.CuloareFont, _
                            enOptiuneTip.DarkStyle, enOptiuneTip.text, enOptiuneTip.CharFormatare_5, enOptiuneTip.DoarAccesibile
                                ' The row indexer's ToString is used, so a DBNull value compares
                                ' as an empty string.
                                If valoare.ToString <> drOptiuneStructura("Valoare").ToString Then
                                    'a gasit o valoare diferita si iese din loop
                                    drPrototip("ValoareIdentica") = False
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    valoare = drOptiuneStructura("Valoare").ToString
                                    drPrototip("Valoare") = drOptiuneStructura.Valoare
                                End If

                            ' These types are counted in i but never compared, and the final block
                            ' writes nothing for them either.
                            Case enOptiuneTip.AliniereParagraf_9
                            Case enOptiuneTip.Spatiere
                            Case enOptiuneTip.Border

                        End Select
                    Else
                        'altfel (i= 1) adica nu s-a mai afisat nimic adauga valoarea
                        Select Case CType(drPrototip("TipOptiune"), enOptiuneTip)
                            ' With i=1 the first structure row found only seeds valoare; Valoare
                            ' and ValoareIdentica are written later by the closing block.
                            Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                                valoare = drOptiuneStructura.Valoare
                            Case enOptiuneTip.Bool
                                If drOptiuneStructura.Valoare = "??" Then drOptiuneStructura.Valoare = "False"
                                valoare = drOptiuneStructura.Valoare.ToString
                            Case enOptiuneTip.double_Lista
                                valoare = drOptiuneStructura.Valoare
                            Case enOptiuneTip.CuloareFont, _
                            enOptiuneTip.DarkStyle, enOptiuneTip.text
                                ' A DBNull value seeds an empty string, so a later empty or null
                                ' value in another file counts as identical.
                                If IsDBNull(drOptiuneStructura("Valoare")) = False Then
                                    valoare = drOptiuneStructura("Valoare")
                                Else
                                    valoare = ""
                                End If
                            ' A DBNull value is seeded as -1; later rows are compared against its
                            ' text "-1".
                            Case enOptiuneTip.CharFormatare_5
                                If IsDBNull(drOptiuneStructura("Valoare")) = False Then
                                    valoare = drOptiuneStructura("Valoare")
                                Else
                                    valoare = -1
                                End If
                            Case enOptiuneTip.Spatiere
                            Case enOptiuneTip.AliniereParagraf_9
                            Case enOptiuneTip.Border
                            ' DoarAccesibile uses the same -1 seed as CharFormatare_5 when the
                            ' value is DBNull.
                            Case enOptiuneTip.DoarAccesibile
                                If IsDBNull(drOptiuneStructura("Valoare")) = False Then
                                    valoare = drOptiuneStructura("Valoare")
                                Else
                                    valoare = -1
                                End If
                        End Select
                    End If
                Next
            Next

            ' No structure row was found in any component file, so the summary shows a fixed
            ' placeholder per type. Bool stores the Boolean False rather than a string.
            If i = 0 Then
                Select Case CType(drPrototip("TipOptiune"), enOptiuneTip)
                    Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                        drPrototip("Valoare") = "..."
                    ' Optiune_Deschidere_Tabela is never seeded or compared above, so this row
                    ' always shows "..." whether or not values were found.
                    Case enOptiuneTip.Optiune_Deschidere_Tabela
                        drPrototip("Valoare") = "..."
                    Case enOptiuneTip.Bool
                        drPrototip("Valoare") = False
                    Case enOptiuneTip.double_Lista
                        drPrototip("Valoare") = ""
                    Case enOptiuneTip.CuloareFont, _
                    enOptiuneTip.DarkStyle, enOptiuneTip.text, enOptiuneTip.CharFormatare_5, enOptiuneTip.DoarAccesibile
                        drPrototip("Valoare") = ""
                    Case enOptiuneTip.Spatiere
                    Case enOptiuneTip.AliniereParagraf_9
                    Case enOptiuneTip.Border
                End Select

            ElseIf i > 0 Then
                ' Reached only when every structure row matched the first one; the common value is
                ' stored as text and the row is marked identical.
                If valoareAdevar = True Then
                    Select Case CType(drPrototip("TipOptiune"), enOptiuneTip)
                        Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                            drPrototip("Valoare") = valoare.ToString
                            drPrototip("ValoareIdentica") = True
                        Case enOptiuneTip.Optiune_Deschidere_Tabela
                            drPrototip("Valoare") = "..."
                            drPrototip("ValoareIdentica") = True
                        Case enOptiuneTip.Bool
                            ' valoare is the seed string when only one row was found, or the
                            ' getBoolValue result when there were more, and ToString renders
                            ' either one.
                            drPrototip("Valoare") = valoare.ToString
                            drPrototip("ValoareIdentica") = True
                        Case enOptiuneTip.double_Lista
                            drPrototip("Valoare") = valoare.ToString
                            drPrototip("ValoareIdentica") = True
                        Case enOptiuneTip.CuloareFont, _
                         enOptiuneTip.DarkStyle, enOptiuneTip.text, enOptiuneTip.CharFormatare_5, enOptiuneTip.DoarAccesibile
                            drPrototip("Valoare") = valoare.ToString
                            drPrototip("ValoareIdentica") = True
                        Case enOptiuneTip.Spatiere
                        Case enOptiuneTip.AliniereParagraf_9
                        Case enOptiuneTip.Border
                    End Select
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does the same aggregation as setValoareOptiuneCumulata, but for the related option of each
    ''' summary row. It reads TipOptiuneRelationat and writes ValoareRelationat and
    ''' ValoareIdenticaRelationat. Fewer types are handled here: DoarAccesibile, AliniereParagraf_9,
    ''' Border and Optiune_Deschidere_Tabela fall through every Select, so their related columns are
    ''' left as they were.
    ''' </summary>
    Private Sub setValoareOptiuneRelationataCumulata()
        Dim drOptiuniPrototip As DataRow()
        Dim drOptiuneStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow

        Dim drFisiereComponenta As DataRow()
        Dim valoare As Object
        Dim valoareAdevar As Boolean

        ' Only summary rows that actually have a related option (codOptiuneRelationat>-1) are
        ' processed.
        drOptiuniPrototip = _dtOptiuniPrototip.Select("Vizibil=True AND codOptiune>-1 AND codOptiuneRelationat>-1 AND codFisier=-1")
        For Each drPrototip As DataRow In drOptiuniPrototip
            valoare = Nothing
            valoareAdevar = True
            Dim i As Integer = 0

            ' Component rows must match the option, the related option and the section, so two
            ' summary rows that share codOptiune but have different related options are kept
            ' apart.
            drFisiereComponenta = _dtOptiuniPrototip.Select("codOptiune=" & drPrototip("codOptiune").ToString & " AND codOptiuneRelationat=" & drPrototip("codOptiuneRelationat").ToString & " AND codSectiune=" & drPrototip("codSectiune").ToString & " AND codFisier>-1")
            For Each drFisier As DataRow In drFisiereComponenta
                ' The structure table is searched by codOptiuneRelationat used as the option key,
                ' not by codOptiune; the related option keeps its own stored value per file.
                For Each drBD As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & drPrototip("codOptiuneRelationat").ToString & " AND codFisier=" & drFisier("codFisier").ToString & " AND codStructura=" & _codStructura)
                    drOptiuneStructura = drBD
                    'daca exista mai mult de 1 inregistrare in baza de date
                    i = i + 1
                    If i > 1 Then
                        'select case dupa tipul optiunii si setare ValoareIdentica
                        Select Case CType(drPrototip("TipOptiuneRelationat"), enOptiuneTip)
                            Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                                ' The mismatch rules match the primary routine:
                                ' ValoareIdenticaRelationat is set to False, and only this file's
                                ' inner loop is left.
                                If valoare.ToString <> drOptiuneStructura.Valoare Then
                                    'daca exista macar o valoare diferita afisez valoare implicita
                                    drPrototip("ValoareIdenticaRelationat") = False
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    'daca valorile sunt identice incarc ValoareaString
                                    valoare = drOptiuneStructura.Valoare
                                    drPrototip("ValoareRelationat") = drOptiuneStructura.Valoare
                                End If

                            Case enOptiuneTip.Bool
                                ' Rewrites "??" to "False" in the dataset row, as the primary
                                ' routine does.
                                If drOptiuneStructura.Valoare = "??" Then drOptiuneStructura.Valoare = "False"
                                If Optim.getBoolValue(valoare) <> Optim.getBoolValue(drOptiuneStructura.Valoare) Then
                                    drPrototip("ValoareIdenticaRelationat") = False
                                    ' As for primary options, only a Bool mismatch shows
                                    ' "Nedefinit".
                                    drPrototip("ValoareRelationat") = "Nedefinit"
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    valoare = Optim.getBoolValue(drOptiuneStructura.Valoare)
                                End If

                            Case enOptiuneTip.double_Lista
                                If valoare.ToString <> drOptiuneStructura.Valoare Then
                                    'daca exista macar o valoare diferita afisez valoare implicita
                                    drPrototip("ValoareIdenticaRelationat") = False
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    'daca valorile sunt identice incarc ValoareaString
                                    valoare = drOptiuneStructura.Valoare
                                    drPrototip("ValoareRelationat") = drOptiuneStructura.Valoare
                                End If

                            Case enOptiuneTip.CuloareFont, _
                            enOptiuneTip.DarkStyle, enOptiuneTip.text, enOptiuneTip.CharFormatare_5
                                If valoare.ToString <> drOptiuneStructura("Valoare").ToString Then
                                    'a gasit o valoare diferita si iese din loop
                                    drPrototip("ValoareIdenticaRelationat") = False
                                    valoareAdevar = False
                                    Exit For
                                Else
                                    valoare = drOptiuneStructura("Valoare").ToString
                                    drPrototip("ValoareRelationat") = drOptiuneStructura.Valoare
                                End If

                            Case enOptiuneTip.Spatiere

                        End Select



                    Else
                        'altfel (i= 1) adica nu s-a mai afisat nimic adauga valoarea
                        Select Case CType(drPrototip("TipOptiuneRelationat"), enOptiuneTip)
                            ' The first structure row seeds valoare; the related columns are
                            ' written only by the closing block or by later matches.
                            Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                                valoare = drOptiuneStructura.Valoare
                            Case enOptiuneTip.Bool
                                If drOptiuneStructura.Valoare = "??" Then drOptiuneStructura.Valoare = "False"
                                valoare = drOptiuneStructura.Valoare.ToString
                            Case enOptiuneTip.double_Lista
                                valoare = drOptiuneStructura.Valoare
                            Case enOptiuneTip.CuloareFont, _
                            enOptiuneTip.DarkStyle, enOptiuneTip.text
                                If IsDBNull(drOptiuneStructura("Valoare")) = False Then
                                    valoare = drOptiuneStructura("Valoare")
                                Else
                                    valoare = ""
                                End If
                            ' A DBNull value is seeded as -1, as in the primary routine.
                            Case enOptiuneTip.CharFormatare_5
                                If IsDBNull(drOptiuneStructura("Valoare")) = False Then
                                    valoare = drOptiuneStructura("Valoare")
                                Else
                                    valoare = -1
                                End If
                            Case enOptiuneTip.Spatiere

                        End Select
                    End If
                Next
            Next

            ' With no stored row at all, a placeholder is written to ValoareRelationat according
            ' to the related type.
            If i = 0 Then
                Select Case CType(drPrototip("TipOptiuneRelationat"), enOptiuneTip)
                    Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                        drPrototip("ValoareRelationat") = "..."
                    Case enOptiuneTip.Bool
                        drPrototip("ValoareRelationat") = False
                    Case enOptiuneTip.double_Lista
                        drPrototip("ValoareRelationat") = ""
                    Case enOptiuneTip.CuloareFont, _
                    enOptiuneTip.DarkStyle, enOptiuneTip.text, enOptiuneTip.CharFormatare_5
                        drPrototip("ValoareRelationat") = ""
                    Case enOptiuneTip.Spatiere

                End Select

            ElseIf i > 0 Then
                ' The related value is marked identical only when no mismatch was found in any
                ' file.
                If valoareAdevar = True Then
                    Select Case CType(drPrototip("TipOptiuneRelationat"), enOptiuneTip)
                        Case enOptiuneTip.doubleLista, enOptiuneTip.Lista, enOptiuneTip.Lista_Cu_Valoare
                            drPrototip("ValoareRelationat") = valoare.ToString
                            drPrototip("ValoareIdenticaRelationat") = True
                        Case enOptiuneTip.Bool
                            drPrototip("ValoareRelationat") = valoare.ToString
                            drPrototip("ValoareIdenticaRelationat") = True
                        Case enOptiuneTip.double_Lista
                            drPrototip("ValoareRelationat") = valoare.ToString
                            drPrototip("ValoareIdenticaRelationat") = True
                        Case enOptiuneTip.CuloareFont, _
                         enOptiuneTip.DarkStyle, enOptiuneTip.text, enOptiuneTip.CharFormatare_5
                            drPrototip("ValoareRelationat") = valoare.ToString
                            drPrototip("ValoareIdenticaRelationat") = True
                        Case enOptiuneTip.Spatiere
                    End Select
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Compares the number of stored rows for the current structure with the number of rows held in
    ''' DsRapoarte1.Link_OptiuniRaportare_Structura. It calls saveOptiuni whenever the two numbers
    ''' differ in either direction.
    ''' </summary>
    Private Sub saveOptiuniLipsa()
        Dim sql As String
        Dim nrOptiuniStructura As Integer
        Dim con As SqlClient.SqlConnection

        ' _codStructura is concatenated straight into the SQL text.
        sql = "SELECT count(*) FROM Link_OptiuniRaportare_Structura WHERE codStructura=" & _codStructura

        con = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' The row count comes back from utilDB.executeScalar and is assigned to an Integer.
        nrOptiuniStructura = utilDB.executeScalar(sql, con)

        ' DataTable.Rows.Count also counts rows that are marked Deleted but not yet accepted, and
        ' they are included in this comparison.
        If DsRapoarte1.Link_OptiuniRaportare_Structura.Rows.Count <> nrOptiuniStructura Then
            saveOptiuni()
        End If
    End Sub

    ''' <summary>
    ''' Builds in fisiereAfectate the names of files, in groups other than codGrupa, whose stored
    ''' value of the parent option differs from valoareParinte. This is checked only when a
    ''' dependency is recorded for the parent option and file. The result is True whenever the list
    ''' is non-empty, including names the caller had already put in it. fisiereAfectate is passed
    ''' ByRef and must be an existing list.
    ''' </summary>
    Private Function verificExistaDependente(ByVal codGrupa As Long, ByVal codOptiuneParinte As Long, ByVal codFisierParinte As Long, ByVal valoareParinte As String, ByRef fisiereAfectate As ArrayList) As Boolean

        '   "expresie dependente" - expresie care indica campurile dependente
        '   "expresie valori dependense" - in acest mod se retin acele linii din DevizSablon a caror valoare NU E EGALA cu valoarea conditie.
        '
        '   Exemplu
        '   ExpresieDependente = "Tabel_Coeficient_Teren:=0,Tabel_Coeficient_Constructii:=0,Tabel_Coeficient_Instalatii:=0,Tabel_Coeficient_Utilaje:=0,Tabel_Coeficient_ChiriiCasnice_ChiriiComerciale:=0"
        '   ExpresieValoriDependente =  "Tabel_Coeficient_Teren!=1, Tabel_Coeficient_Constructii!=1, Tabel_Coeficient_Instalatii!=1, Tabel_Coeficient_Utilaje!=1, Tabel_Coeficient_ChiriiCasnice_ChiriiComerciale!=1"
        '   Valoarea 0, respectiv 1 se citeste din tabelul DevizSablon.
        '   Valorile in cauza se modifica cu ajutorul celorlalte 2 expresii. Dupa ce termina algoritmul de modificare sandoc-ului WORD
        '

        'verificam existenta dependentelor asupra optiunii pe fisier
        If DsUpdate1.DependenteSablonOptiuniRaportare.Select("codFisierParinte=" & codFisierParinte & " AND codOptiuneParinte=" & codOptiuneParinte).Length > 0 AndAlso _dtOptiuniPrototip.Select("codGrupa<>" & codGrupa & " AND codOptiune=" & codOptiuneParinte).Length > 0 Then
            'G: am mai observat ca am eliminat 'optiunea' referinta, adica cea a cerei valoare se modifica
            For Each drOptiuni As DataRow In _dtOptiuniPrototip.Select("codGrupa<>" & codGrupa & " AND codOptiune=" & codOptiuneParinte & " AND codFisier>-1 ")
                ' Single quotes in valoareParinte are doubled so the value stays a valid string
                ' literal inside the DataTable filter. For example, O'Neil becomes O''Neil.
                For Each drSt As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & drOptiuni("codOptiune").ToString & " AND codFisier=" & drOptiuni("codFisier").ToString & " AND codStructura=" & _codStructura & " AND Valoare<>'" & Replace(valoareParinte, "'", "''") & "'")
                    ' Each file name is added only once, however many of its structure rows
                    ' differ.
                    If Not fisiereAfectate.Contains(CStr(drOptiuni("Denumire"))) Then fisiereAfectate.Add(drOptiuni("Denumire"))
                Next
            Next
        End If

        ' Returns True whenever the list is non-empty, including entries the caller added before
        ' this call.
        If fisiereAfectate.Count > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Applies the text in rtbEditIncheiere to the grid's current row, then raises activareBtnApply
    ''' and rebuilds the grid. The branch is chosen in order: own text type first, then a related
    ''' Lista_Cu_Valoare, then an own Lista_Cu_Valoare. So a text option that also has a related
    ''' Lista_Cu_Valoare only updates its own Valoare. A summary row spreads the text to every file
    ''' row of its group and option. A file row updates only itself and is made visible.
    ''' </summary>
    Private Sub okEditareText_Semanturi()
        Me.dgvPrototip.Enabled = True

        ' Expects the grid to have a current row bound to a DataRowView; the grid is re-enabled
        ' first.
        Dim dr As DataRow = DirectCast(Me.dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row
        If CType(dr("TipOptiune"), enOptiuneTip) = enOptiuneTip.text Then

            'G: codOptiune>-1 AND codFisier=-1
            If CInt(dr("codOptiune")) > -1 AndAlso CInt(dr("codFisier")) = -1 Then
                'ne aflam in situatia care trebuie sa salvam valoarea tuturor inregistrarilor componentei ca fiind egala cu valoarea aleasa
                'prima data salvam in grid, in DataTable cu care se lucreaza 
                For Each dr_Prototip As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr("codGrupa"), Long) & " AND codOptiune=" & CType(dr("codOptiune"), Long) & " AND codFisier<>-1")
                    ' The summary row itself is not written here; only its file rows and their
                    ' structure rows receive the text.
                    dr_Prototip("Valoare") = Me.rtbEditIncheiere.Text

                    'apoi, in baza de date
                    Dim drStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr("codOptiune"), Long), _codStructura, CType(dr_Prototip("codFisier"), Long))

                    ' A file row with no matching structure row (looked up by option, structure
                    ' and file) gets the new text in the grid only, and nothing is stored for it.
                    If Not IsNothing(drStructura) Then
                        drStructura("Valoare") = Me.rtbEditIncheiere.Text
                    End If
                Next
            ElseIf CInt(dr("codOptiune")) > -1 AndAlso CInt(dr("codFisier")) > -1 Then
                'prima data salvam in grid, in DataTable cu care se lucreaza
                dr("Valoare") = Me.rtbEditIncheiere.Text

                'apoi, in baza de date

                Dim drStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr("codOptiune"), Long), _codStructura, CType(dr("codFisier"), Long))

                If Not IsNothing(drStructura) Then
                    drStructura("Valoare") = Me.rtbEditIncheiere.Text
                End If

                ' Keeps the edited file row visible when buildGridPrototip rebuilds the grid.
                dr("Vizibil") = True
            End If

        ElseIf CType(dr("TipOptiuneRelationat"), enOptiuneTip) = enOptiuneTip.Lista_Cu_Valoare Then
            ' Related values are spread over file rows that share codOptiuneRelationat in the
            ' group. Their structure rows are looked up with codOptiuneRelationat as the option
            ' key, the same key setValoareOptiuneRelationataCumulata reads.
            If CInt(dr("codOptiuneRelationat")) > -1 AndAlso CInt(dr("codFisier")) = -1 Then
                'ne aflam in situatia care trebuie sa salvam valoarea tuturor inregistrarilor componentei ca fiind egala cu valoarea aleasa
                'prima data salvam in grid, in DataTable cu care se lucreaza
                For Each dr_Prototip As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr("codGrupa"), Long) & " AND codOptiuneRelationat=" & CType(dr("codOptiuneRelationat"), Long) & " AND codFisier<>-1")
                    dr_Prototip("ValoareRelationat") = Me.rtbEditIncheiere.Text

                    'apoi, in baza de date
                    Dim drStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr("codOptiuneRelationat"), Long), _codStructura, CType(dr_Prototip("codFisier"), Long))

                    ' The primary Valoare of these file rows is left unchanged; only
                    ' ValoareRelationat and the related structure rows are updated.
                    If Not IsNothing(drStructura) Then drStructura("Valoare") = Me.rtbEditIncheiere.Text

                Next

            ElseIf CInt(dr("codOptiuneRelationat")) > -1 AndAlso CInt(dr("codFisier")) > -1 Then
                'prima data salvam in grid, in DataTable cu care se lucreaza
                dr("ValoareRelationat") = Me.rtbEditIncheiere.Text

                'apoi, in baza de date
                Dim drStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr("codOptiuneRelationat"), Long), _codStructura, CType(dr("codFisier"), Long))

                If Not IsNothing(drStructura) Then
                    drStructura("Valoare") = Me.rtbEditIncheiere.Text
                End If

                ' Keeps the edited file row visible when the grid is rebuilt.
                dr("Vizibil") = True
            End If

        ElseIf CType(dr("TipOptiune"), enOptiuneTip) = enOptiuneTip.Lista_Cu_Valoare Then
            'caz special text alocat;
            If CType(dr("codOptiune"), Integer) > -1 AndAlso CType(dr("codFisier"), Integer) = -1 Then
                'ne aflam in situatia care trebuie sa salvam valoarea tuturor inregistrarilor componentei ca fiind egala cu valoarea aleasa
                'prima data salvam in grid, in DataTable cu care se lucreaza
                For Each dr_Prototip As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr("codGrupa"), Long) & " AND codOptiune=" & CType(dr("codOptiune"), Long) & " AND codFisier<>-1")
                    ' The same spread to file rows as the text branch, applied to a primary
                    ' Lista_Cu_Valoare option.
                    dr_Prototip("Valoare") = Me.rtbEditIncheiere.Text

                    'apoi, in baza de date
                    Dim drStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr("codOptiune"), Long), _codStructura, CType(dr_Prototip("codFisier"), Long))

                    If Not IsNothing(drStructura) Then
                        drStructura("Valoare") = Me.rtbEditIncheiere.Text
                    End If
                Next

            ElseIf CType(dr("codOptiune"), Integer) > -1 AndAlso CType(dr("codFisier"), Integer) > -1 Then
                dr("Valoare") = Me.rtbEditIncheiere.Text

                'apoi, in baza de date
                Dim drStructura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr("codOptiune"), Long), _codStructura, CType(dr("codFisier"), Long))

                If Not IsNothing(drStructura) Then
                    drStructura("Valoare") = Me.rtbEditIncheiere.Text
                End If

                ' Keeps the edited file row visible when the grid is rebuilt.
                dr("Vizibil") = True
            End If
        End If

        ' The apply button is signalled before the grid is rebuilt from the updated tables.
        RaiseEvent activareBtnApply()
        'refresh DataGrid
        buildGridPrototip()
    End Sub

    ''' <summary>
    ''' Returns culoareInitiala unchanged if the dialog is cancelled. Otherwise it returns the
    ''' chosen color as a signed ARGB integer; opaque red, for example, gives -65536.
    ''' </summary>
    Private Function selectareCuloare(ByVal culoareInitiala As Integer) As Integer
        Dim culoareColorDialog As Drawing.Color
        selectareCuloare = culoareInitiala

        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            culoareColorDialog = Me.ColorDialog1.Color
            selectareCuloare = culoareColorDialog.ToArgb
        End If
    End Function

    ''' <summary>
    ''' Returns only the font name; the size and style chosen in the dialog are dropped, and a
    ''' cancelled dialog returns fontInitial.
    ''' </summary>
    Private Function selectareFont(ByVal fontInitial As String) As String
        selectareFont = fontInitial

        ' Set on every call so the dialog only accepts fonts that exist.
        Me.FontDialog1.FontMustExist = True

        If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            selectareFont = Me.FontDialog1.Font.Name
        End If
    End Function

    ''' <summary>
    ''' Back color used for file rows shown under an expanded summary row; it is the same as
    ''' CuloareCelulaSelectata.
    ''' </summary>
    Private ReadOnly Property CuloareFisiereExpandate() As Drawing.Color
        Get
            Return Drawing.Color.WhiteSmoke
        End Get
    End Property

    Private ReadOnly Property CuloareReadOnly() As Drawing.Color
        Get
            Return Drawing.Color.White
        End Get
    End Property

    ''' <summary>
    ''' Same WhiteSmoke as CuloareFisiereExpandate.
    ''' </summary>
    Private ReadOnly Property CuloareCelulaSelectata() As Drawing.Color
        Get
            Return Drawing.Color.WhiteSmoke
        End Get
    End Property

    Private ReadOnly Property CuloareSectiune() As Drawing.Color
        Get
            Return Drawing.Color.Blue
        End Get
    End Property

    ''' <summary>
    ''' Holds the last of the listed controls to receive focus.
    ''' </summary>
    Private WithEvents componentaSelectata As Control

    ''' <summary>
    ''' Handles Enter for the two grids, the two text boxes and the two rich text boxes, and stores
    ''' whichever one fired.
    ''' </summary>
    Private Sub Componenta_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvPrototip.Enter, _
         txtValoareNumerica.Enter, txtValoareText.Enter, rtbTextSiImagine.Enter, dgvOptiuniAntet.Enter, rtbEditIncheiere.Enter

        componentaSelectata = CType(sender, Control)
    End Sub

    ''' <summary>
    ''' Acts only on summary rows. The first file row found decides the new state, since its Vizibil
    ''' is inverted, and every other file row of the same option is set to that same state. Example:
    ''' file rows with Vizibil True, False, True all become False. Before the first toggle, the file
    ''' rows of every other option in the group are hidden, so only one option stays expanded.
    ''' </summary>
    Private Sub extinde_restrange_optiune(ByVal drLinie As DataRow)
        'G: daca optiunea pe care a dat click permite restrangerea sau marirea
        If CType(drLinie("codOptiune"), Integer) > -1 AndAlso CType(drLinie("codFisier"), Integer) = -1 Then
            'G: in aceasta variabila retinem daca am gasit sau nu prima valoare pentru aplicarea modificarii gen restrange-extinde: adica definim reference-ul ales pentru operatiile ulterioare
            Dim EsteRef As Boolean = True

            ''G: true/false retine valoarea la care se va forma la restrangre extinde: retine semnul reference-ului
            Dim updateValue As Boolean = False

            'G: cautam toate inregistrarile care sunt instances pentru componenta selectata
            For Each drOptiuniSelectate As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(drLinie("codGrupa"), Long) & " AND codOptiune=" & CType(drLinie("codOptiune"), Long) & " AND codFisier<>-1")

                ' EsteRef is True only for the first matching file row, so restrangeToateOptiunile
                ' runs once per click.
                If EsteRef Then
                    restrangeToateOptiunile(CType(drLinie("codGrupa"), Long), CType(drLinie("codOptiune"), Long))

                    'G: definim REF-ul 
                    updateValue = Optim.getBoolValue(drOptiuniSelectate("Vizibil"))
                    drOptiuniSelectate("Vizibil") = Not updateValue
                    EsteRef = False
                Else
                    'G: restrangetoate cele care nu sunt Reference-ul, la view-ul reference-ului
                    drOptiuniSelectate("Vizibil") = Not updateValue
                End If

            Next

            ' The grid is rebuilt only when a summary row was clicked; other rows leave it as is.
            buildGridPrototip()
        End If
    End Sub

    ''' <summary>
    ''' Hides every visible file row in the group that belongs to a different option; summary rows
    ''' are never touched, because they have codFisier=-1.
    ''' </summary>
    Private Sub restrangeToateOptiunile(ByVal codGrupa As Long, ByVal codOptiune As Long)
        'G; MOD HIDEALL
        For Each drOptiuniSelectate As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & codGrupa & " AND codOptiune<>" & codOptiune & " AND codFisier<>-1 AND Vizibil=True")
            drOptiuniSelectate("Vizibil") = False
        Next
    End Sub

End Class
