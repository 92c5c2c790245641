' Saves recipes, meaning the resources and quantities linked to an article variant, along with the
' variant's name, symbol and UM, into SQL Server. Every save runs on the connection and
' transaction carried by the SqlCommand passed in. SalvareIndicatoare walks every variant:
' salvareDenSimbUmVarianta rewrites its header and salvareRetetaVarianta rewrites its lines. To
' rewrite the lines, ClearReteta wipes the links first and InsertIntoReteta then inserts one row
' per line. SalvareDeviz instead rewrites the article's resource links inside one estimate and can
' propagate the change further. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.DataSourceComponents

Partial Public Class frmRetetaArticol
    Inherits Form

#Region "Sablon Salvare/Refresh Deviz"

    ''' <summary>
    ''' Removes every recipe link of the variant from the five link tables, one per resource type.
    ''' These are the same tables InsertIntoReteta writes to, so calling this first lets a save
    ''' rebuild the recipe from scratch. It runs on cmm, so the deletes belong to the caller's
    ''' transaction.
    ''' </summary>
    Private Sub ClearReteta(ByVal codVarianta As String, ByRef cmm As SqlCommand)
        Dim CaStergeRetetaCurenta As String = "DELETE FROM Link_Variante_Material WHERE codVarianta=" & codVarianta
        GarneTo.Utilitare.utilDB.executeNonQuery(CaStergeRetetaCurenta, cmm)

        CaStergeRetetaCurenta = "DELETE  FROM Link_Variante_Manopera WHERE codVarianta=" & codVarianta
        GarneTo.Utilitare.utilDB.executeNonQuery(CaStergeRetetaCurenta, cmm)

        CaStergeRetetaCurenta = "DELETE FROM Link_Variante_Utilaj WHERE codVarianta=" & codVarianta
        GarneTo.Utilitare.utilDB.executeNonQuery(CaStergeRetetaCurenta, cmm)

        CaStergeRetetaCurenta = "DELETE FROM Link_Variante_Transport WHERE codVarianta=" & codVarianta
        GarneTo.Utilitare.utilDB.executeNonQuery(CaStergeRetetaCurenta, cmm)

        CaStergeRetetaCurenta = "DELETE FROM Link_Variante_ListaResurse WHERE codVarianta=" & codVarianta
        GarneTo.Utilitare.utilDB.executeNonQuery(CaStergeRetetaCurenta, cmm)
    End Sub

    ''' <summary>
    ''' Writes one recipe line to the link table matching the row's Tip. The resource code is read
    ''' from the column named by campCodResursa, and the insert runs on cmm's connection and
    ''' transaction. A row whose quantity is DBNull is skipped entirely.
    ''' </summary>
    Friend Shared Sub InsertIntoReteta(ByVal codVarianta As Long, ByVal linie As DataRow, ByVal campCodResursa As String, ByRef cmm As SqlCommand)
        Dim pozitie As Integer = linie("pozitie")
        Dim CaInscriereRetetaCurenta As String = String.Empty

        Dim prefixCampCantitate As String = String.Empty

        ' A per-variant quantity column takes precedence when the table has one. For example,
        ' codVarianta 57 with a column "cantitate57" reads that column; without it, the plain
        ' "cantitate" column is read.
        If linie.Table.Columns.Contains("cantitate" & codVarianta) Then
            prefixCampCantitate = codVarianta
        End If

        If Not IsDBNull(linie("cantitate" & prefixCampCantitate)) Then
            ' Only the five listed types get an insert statement; any other Tip leaves the command
            ' text empty.
            Dim tipResursa As enum_TipResursaSelectat = linie("tip")

            Select Case tipResursa
                Case enum_TipResursaSelectat.Manopera
                    CaInscriereRetetaCurenta = "INSERT INTO Link_Variante_Manopera (codManopera, pozitie, codVarianta, cantitate) " & vbCrLf & _
                    "VALUES (@codResursa, @pozitie, @codVarianta, @cantitate)"
                Case enum_TipResursaSelectat.Material
                    CaInscriereRetetaCurenta = "INSERT INTO Link_Variante_Material (codMaterial, pozitie, codVarianta, cantitate) " & vbCrLf & _
                    "VALUES (@codResursa, @pozitie, @codVarianta, @cantitate)"
                Case enum_TipResursaSelectat.Transport
                    CaInscriereRetetaCurenta = "INSERT INTO Link_Variante_Transport (codTransport, pozitie, codVarianta, cantitate) " & vbCrLf & _
                    "VALUES (@codResursa, @pozitie, @codVarianta, @cantitate)"
                Case enum_TipResursaSelectat.Utilaj
                    CaInscriereRetetaCurenta = "INSERT INTO Link_Variante_Utilaj (codUtilaj, pozitie, codVarianta, cantitate) " & vbCrLf & _
                    "VALUES (@codResursa, @pozitie, @codVarianta, @cantitate)"
                Case enum_TipResursaSelectat.ListaResurse
                    CaInscriereRetetaCurenta = "INSERT INTO Link_Variante_ListaResurse (codListaResurse, pozitie, codVarianta, cantitate" & vbCrLf & _
                    ", DenumireLista, FiltruUM, FiltruResurse, PozitieImplicit) " & vbCrLf & _
                    "VALUES (@codResursa, @pozitie, @codVarianta, @cantitate" & vbCrLf & _
                    ", @DenumireLista, @FiltruUM, @FiltruResurse, @PozitieImplicit)"
            End Select

            If CaInscriereRetetaCurenta.Length = 0 Then
                utilDB.executeNonQuery(CaInscriereRetetaCurenta, cmm)
            Else
                ' The new command shares cmm's connection and transaction, so the insert commits
                ' or rolls back together with the caller's other statements. Its timeout is copied
                ' from the connection timeout.
                Dim cmdInscriere As New SqlCommand(CaInscriereRetetaCurenta, cmm.Connection, cmm.Transaction)
                cmdInscriere.CommandTimeout = cmm.Connection.ConnectionTimeout
                cmdInscriere.Parameters.AddWithValue("@codResursa", getLongValue(linie(campCodResursa)))
                cmdInscriere.Parameters.AddWithValue("@pozitie", pozitie)
                cmdInscriere.Parameters.AddWithValue("@codVarianta", codVarianta)
                cmdInscriere.Parameters.AddWithValue("@cantitate", getDecimalValue(linie("cantitate" & prefixCampCantitate)))
                ' ListaResurse links also store the list's name, its filters and a default
                ' position.
                If tipResursa = enum_TipResursaSelectat.ListaResurse Then
                    cmdInscriere.Parameters.AddWithValue("@DenumireLista", linie("DenumireLista").ToString)
                    cmdInscriere.Parameters.AddWithValue("@FiltruUM", linie("FiltruUM").ToString)
                    cmdInscriere.Parameters.AddWithValue("@FiltruResurse", linie("FiltruResurse").ToString)
                    ' An empty PozitieImplicit is stored as NULL rather than as an empty value.
                    If linie("PozitieImplicit").ToString.Length = 0 Then
                        cmdInscriere.Parameters.AddWithValue("@PozitieImplicit", DBNull.Value)
                    Else
                        cmdInscriere.Parameters.AddWithValue("@PozitieImplicit", linie("PozitieImplicit"))
                    End If
                End If
                cmdInscriere.ExecuteNonQuery()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps only the last eight decimal digits of the value. For example, 1234567890 gives
    ''' 34567890. Because VB's Mod takes the sign of the dividend, a negative input gives a negative
    ''' result. The argument is not modified despite being passed ByRef.
    ''' </summary>
    Private Function scadereSurplus(ByRef valoare As Long) As Long
        Return valoare Mod 100000000
    End Function

    ''' <summary>
    ''' Saves all variants in _dtVariante inside the single transaction on cmm, then commits once at
    ''' the end. Any failure rolls back the whole batch. It returns the code of the last variant
    ''' processed, which is the failing one if a save stopped early, or 0 when there are no
    ''' variants.
    ''' </summary>
    Private Function SalvareIndicatoare(ByRef cmm As SqlCommand) As Long
        Dim codVariantaCurent As Long = 0

        Try
            Dim linie As DataRow
            For Each linie In _dtVariante.Select
                codVariantaCurent = getLongValue(linie("codVarianta"))
                ' A false result comes from a duplicate symbol or name, or from a row of the wrong
                ' table. Exit Try skips the commit, so nothing from earlier variants is kept.
                If Not salvareDenSimbUmVarianta(linie, cmm) Then
                    cmm.Transaction.Rollback()
                    Exit Try 'eroare la salvare denumire varianta
                End If
                ' The header is updated before the recipe lines, and both use the same
                ' transaction.
                salvareRetetaVarianta(codVariantaCurent, cmm)
            Next
            cmm.Transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmm.Transaction.Rollback()
        End Try

        Return codVariantaCurent
    End Function

    ''' <summary>
    ''' Rebuilds the resource links of the article at (_codDeviz, _codGrupResursa, _pozitieInDeviz)
    ''' from _dtReteta, then updates the article's header. When codVariantaNou is nonzero, the
    ''' header is taken from that variant and every line is re-added as a resource of the estimate.
    ''' </summary>
    Private Sub SalvareDeviz(ByRef cmm As SqlCommand, ByVal nivelPropagare As clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol, _
    Optional ByVal codVariantaNou As Long = 0)
        Try
            'Stergem ce avea la inceput articolul din legatura GrupResursa Resursa
            Dim CaStergereResurse As String = _
            "   DELETE FROM Link_GrupResursa_Resursa " & _
            "   WHERE Sursa='R' AND codDeviz=" & _codDeviz & " AND codGrupResursa=" & _codGrupResursa & " AND PozitieInDeviz=" & _pozitieInDeviz

            ' Only links with Sursa 'R' are deleted, because those are the ones this method
            ' recreates below; links from other sources are left in place.
            utilDB.executeNonQuery(CaStergereResurse, cmm)

            Dim siaCurentResursa As Long
            Dim codResursa As Long

            siaCurentResursa = 0
            Dim linie As DataRow
            ' Rows are taken in pozitie order, and both Sursa 'L' rows and rows whose Tip equals
            ' valoareDefaultGreutateOre are excluded.
            For Each linie In _dtReteta.Select("Sursa<>'L' AND Tip <> " & valoareDefaultGreutateOre, "pozitie")
                ' Lines with a zero quantity in the prefixColoana column are skipped, so they take
                ' no position. For example, quantities 2, 0 and 5 are attached at positions 1 and
                ' 2.
                If getDecimalValue(linie(prefixColoana)) <> 0 Then
                    siaCurentResursa = siaCurentResursa + 1
                    codResursa = getLongValue(linie("codResursa"))
                    ' A row with no codGrupResursa, or any row when switching to a new variant, is
                    ' first added to the estimate's resources. The code returned by that call
                    ' replaces codResursa for the attach step.
                    If IsDBNull(linie("codGrupResursa")) Or codVariantaNou <> 0 Then
                        'Daca nu era resursa existnata in setul de resurse al deviz atacat
                        'Atunci trebuie sa o adaugam
                        codResursa = utilEdDev.AdaugareResursaInDeviz(cmm, 0, codDeviz, codResursa, getLongValue(linie("Tip")), 0, False)
                    End If

                    utilEdDev.AtasareResursaLaGrupResursa(cmm, 0, _
                    _codDeviz, _codGrupResursa, _pozitieInDeviz, codResursa, siaCurentResursa, _
                    getDecimalValue(linie(prefixColoana)), "R", "", 0)

                End If
            Next

            'modificare denumire, simbol, UM articol din deviz
            CaStergereResurse = "   UPDATE GrupResursa" & vbCrLf & "   SET Tip='A' "
            ' Symbol, name, alternative name and UM are read from Variante for the new variant,
            ' with single quotes doubled before being embedded in the SQL text. Denumire fills
            ' both name columns.
            If codVariantaNou <> 0 Then
                CaStergereResurse &= _
                vbCrLf & "       , codSursa=" & codVariantaNou & _
                vbCrLf & "       , Simbol='" & utilDB.executeScalar("SELECT Simbol FROM Variante WHERE codVarianta=" & codVariantaNou).ToString.Replace("'", "''") & "'" & _
                vbCrLf & "       , Denumire='" & utilDB.executeScalar("SELECT Denumire FROM Variante WHERE codVarianta=" & codVariantaNou).ToString.Replace("'", "''") & "'" & _
                vbCrLf & "       , DenumireAlternativa='" & utilDB.executeScalar("SELECT Denumire FROM Variante WHERE codVarianta=" & codVariantaNou).ToString.Replace("'", "''") & "'" & _
                vbCrLf & "       , UM='" & utilDB.executeScalar("SELECT UM FROM Variante WHERE codVarianta=" & codVariantaNou).ToString.Replace("'", "''") & "'"
            End If

            CaStergereResurse &= _
            vbCrLf & _
            "   WHERE codDeviz=" & _codDeviz & " AND " & _
            "codGrupResursa=" & _codGrupResursa & " AND PozitieInDeviz=" & _pozitieInDeviz
            utilDB.executeNonQuery(CaStergereResurse, cmm)

            ' Propagation is requested only for the current-estimate and whole-investment levels.
            ' For those, the form's _simbol, _denumire and _um are passed as the article info.
            Select Case nivelPropagare
                Case clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.DevizulCurent, clsPropagareRetetaNormeDeviz.enum_nivelInlocuireArticol.ToataInvestitia
                    Dim infoArt As New Structura.StructuraInfo
                    infoArt.Simbol = _simbol
                    infoArt.Denumire = _denumire
                    infoArt.UM = _um
                    clsPropagareRetetaNormeDeviz.Propaga(_codDeviz, _codGrupResursa, _pozitieInDeviz, _codDevizOriginal, infoArt, nivelPropagare, cmm)

            End Select

            ' A failure anywhere before this line leaves the transaction uncommitted.
            cmm.Transaction.Commit()
        Finally
            ' The rollback always runs. After a successful commit it throws, and that error is
            ' swallowed. After a failure it undoes the work, and the original exception then
            ' propagates to the caller because there is no Catch.
            Try
                cmm.Transaction.Rollback()
            Catch
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Writes the variant's name, symbol, UM and NumarPuncte to Variante and mirrors them into the
    ''' open indicator tree. It returns False when the duplicate check refuses the values, and also
    ''' when the row does not belong to _dtVariante, since that branch ends without a Return.
    ''' </summary>
    Private Function salvareDenSimbUmVarianta(ByRef dr As DataRow, ByRef cmd As SqlCommand) As Boolean
        If dr.Table Is _dtVariante Then
            Dim codArticol As Long = dr("codArticol")

            Dim simbol As String
            Dim denumire As String
            Dim um As String
            Dim NumarPuncte As Decimal

            ' In Deviz mode, or when the form has all three of symbol, name and UM filled, the
            ' form's values are used and NumarPuncte stays at its default of 0. In Indicatoare
            ' mode, the row's own values are used instead.
            If _
            SursaEditorReteta = TipSursaEditorReteta.Deviz _
            OrElse (Not String.IsNullOrEmpty(_simbol) AndAlso Not String.IsNullOrEmpty(_denumire) AndAlso Not String.IsNullOrEmpty(_um)) Then
                Dim infArticol As Structura.StructuraInfo = _
                Structura.getSimbolDenumire("Variante", "codArticol", codArticol, _
                "", "", "Simbol", _simbol, "Denumire", _denumire, cmd.Connection, cmd.Transaction)
                denumire = infArticol.Denumire
                simbol = infArticol.Simbol
                um = _um
            ElseIf SursaEditorReteta = TipSursaEditorReteta.Indicatoare Then
                Dim infArticol As Structura.StructuraInfo = _
                Structura.getSimbolDenumire("Variante", "codArticol", codArticol, _
                "codVarianta", dr("codVarianta").ToString, "Simbol", dr("Simbol").ToString, "Denumire", dr("Denumire").ToString, _
                cmd.Connection, cmd.Transaction)

                denumire = infArticol.Denumire
                simbol = infArticol.Simbol
                um = dr("UM").ToString
                NumarPuncte = getDecimalValue(dr("NumarPuncte"))
            Else
                MsgBox("Mai e si alt tip de editor???" & vbCrLf & Environment.StackTrace)
                denumire = ""
                simbol = ""
                um = ""
            End If

            Dim codVariantaCurenta As Long
            codVariantaCurenta = dr("codVarianta")
            ' The duplicate check runs on cmd, so it sees the rows already written in this
            ' transaction; a False here makes the caller roll back.
            If Not Structura.StructuraInfo.tratateInformatieDuplicata("Variante", "codVarianta", codVariantaCurenta, String.Empty, 0, "Simbol", simbol, "Denumire", denumire, cmd) Then
                Return False
            End If

            'modificare denumire, simbol, UM articol din indicator
            Dim SalvareVariantaCurenta As String = _
            "UPDATE    Variante" & vbCrLf & _
            "SET              Denumire = '" & utilDB.OptimizareStrForSql(denumire, True) & _
            "', Simbol = '" & utilDB.OptimizareStrForSql(simbol, True) & "', Um = '" & utilDB.OptimizareStrForSql(um, True) & "'" & vbCrLf & _
            ", NumarPuncte = " & utilDB.VirgulaInPunctDec(NumarPuncte) & vbCrLf & _
            "WHERE     (codVarianta = " & codVariantaCurenta & ")"

            ' Text values go through OptimizareStrForSql and the decimal through VirgulaInPunctDec
            ' before being embedded, so the SQL text carries a point decimal separator.
            utilDB.executeNonQuery(SalvareVariantaCurenta, cmd)

            If frmIndicatoare.isInstanced() Then
                With frmIndicatoare.getInstance
                    ' Tree nodes for variants are keyed by the variant code plus this constant.
                    ' For example, variant 12 is looked up as node 4000000000000012. When no node
                    ' is found, the tree is left unchanged.
                    Dim dr1 As DSDate.TreeViewSourceRow = .DtList.FindBycodNod(codVariantaCurenta + 4000000000000000)
                    If Not IsNothing(dr1) Then
                        dr1.Denumire = denumire
                        dr1.ToolTip = denumire
                        dr1.Simbol = simbol
                        dr1("UM") = um
                        dr1("NumarPuncte") = NumarPuncte
                    End If
                End With
            End If

            Return True
        Else
            MessageBox.Show("In procedura de salvare denumire, simbol si um pentru varianta s-a dat ca parametru un rand care apartine de un alt tabel: " & _
            " in loc de dtVariante", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Function

    ''' <summary>
    ''' Replaces the whole recipe of one variant: it clears the old links, then inserts every line
    ''' of _dtReteta that has a nonzero quantity.
    ''' </summary>
    Private Sub salvareRetetaVarianta(ByVal codVarianta As Long, ByRef cmd As SqlCommand)
        ClearReteta(codVarianta.ToString, cmd)

        Dim prefixCampCantitate As String = String.Empty

        ' This uses the same column choice as InsertIntoReteta, so the filter and the insert read
        ' the same quantity column.
        If _dtReteta.Columns.Contains("cantitate" & codVarianta) Then
            prefixCampCantitate = codVarianta
        End If

        Dim _
        linie As DataRow, resursaCurenta As Resursa
        ' The ">0 OR <0" test keeps only nonzero quantities, excluding both zero and null.
        ' Weight-hour rows are always excluded, and in Deviz mode Sursa 'L' rows are excluded as
        ' well.
        For Each linie In _
        _dtReteta.Select _
        ( _
        "(cantitate" & prefixCampCantitate & ">0 OR Cantitate" & prefixCampCantitate & "<0) AND Tip <> " & valoareDefaultGreutateOre & _
        IIf(SursaEditorReteta = TipSursaEditorReteta.Deviz, " AND Sursa<>'L'", "").ToString _
        , "pozitie" _
        )
            If SursaEditorReteta = TipSursaEditorReteta.Deviz Then
                resursaCurenta = New Resursa
                ' This check applies only to lines that came from an existing article position,
                ' identified by a non-empty PozitieOriginal. If a catalog resource with the same
                ' codEx, name and UM is found, existaResursa writes its code into the row;
                ' otherwise adaugaResursa is called.
                If Not String.IsNullOrEmpty(linie("PozitieOriginal").ToString) AndAlso Not _
                existaResursa _
                ( _
                linie, resursaCurenta, _codDeviz, _codGrupResursa, _pozitieInDeviz, cmd _
                ) _
                Then
                    adaugaResursa _
                    ( _
                    linie, resursaCurenta, codDeviz, codGrupResursa, pozitieInDeviz, frmConfigurareSalvare.enum_CriteriuEchivalare.SimbolDenumireUm, cmd _
                    )
                End If
            End If
            ' codSursa is read here, so any code written into the row just above is the one that
            ' gets linked.
            InsertIntoReteta(codVarianta, linie, "codSursa", cmd)
        Next
    End Sub
#End Region

#Region "Resurse importate prin normare proprie, ori adaugate manual"


    ''' <summary>
    ''' Looks up a catalog resource of the row's type by exact codEx, Denumire and UM. On a match it
    ''' stores the code in the row's codResursa and codSursa and returns True. A type other than the
    ''' five handled ones throws.
    ''' </summary>
    Private Shared Function existaResursa(ByVal linie As DataRow, ByRef infResursa As Resursa, _
    ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long, ByRef cmd As SqlCommand) As Boolean

        Dim codEx, denumire, um, cmdStr As String
        Dim tipResursaSelectat As enum_TipResursaSelectat
        Dim codResursaNou As Long

        ' Single quotes are doubled because these values are concatenated into the SQL text.
        codEx = linie("codEx").ToString.Replace("'", "''")
        denumire = linie("denumire").ToString.Replace("'", "''")
        um = linie("um").ToString.Replace("'", "''")
        tipResursaSelectat = linie("Tip")

        Select Case tipResursaSelectat
            Case enum_TipResursaSelectat.Manopera
                cmdStr = _
                "SELECT     TOP (1) codManopera" & vbCrLf & _
                "FROM         Manopera" & vbCrLf & _
                "WHERE     (codEx = '" & codEx & "') AND (Denumire = '" & denumire & "') AND (UM = '" & um & "')"
            Case enum_TipResursaSelectat.Material
                cmdStr = _
                "SELECT     TOP (1) codMaterial" & vbCrLf & _
                "FROM         MaterialTehnologic" & vbCrLf & _
                "WHERE     (codEx = '" & codEx & "') AND (Denumire = '" & denumire & "') AND (UM = '" & um & "')"
            Case enum_TipResursaSelectat.Utilaj
                cmdStr = _
                "SELECT     TOP (1) codUtilaj" & vbCrLf & _
                "FROM         Utilaj" & vbCrLf & _
                "WHERE     (codEx = '" & codEx & "') AND (Denumire = '" & denumire & "') AND (UM = '" & um & "')"
            Case enum_TipResursaSelectat.Transport
                cmdStr = _
                "SELECT     TOP (1) codTransport" & vbCrLf & _
                "FROM         Transport" & vbCrLf & "WHERE     (codEx = '" & codEx & "') AND (Denumire = '" & denumire & "') AND (UM = '" & um & "')"
            Case enum_TipResursaSelectat.ListaResurse
                cmdStr = _
                "SELECT     TOP (1) codListaResurse" & vbCrLf & _
                "FROM         ListaResurse" & vbCrLf & _
                "WHERE     (codEx = '" & codEx & "') AND (Denumire = '" & denumire & "') AND (UM = '" & um & "')"
            Case Else
                Throw New Exception("Caz neprevazut")
        End Select

        ' Long.MinValue serves as the not-found marker and is passed to getLongValue as its
        ' default.
        codResursaNou = getLongValue(utilDB.executeScalar(cmdStr, cmd), Long.MinValue)
        If codResursaNou = Long.MinValue Then Return False

        linie("codResursa") = codResursaNou
        linie("codSursa") = codResursaNou
        Return True

    End Function

    ''' <summary>
    ''' Reads the price and classification data of the resource linked at PozitieOriginal within the
    ''' given article position. The values are copied into infResursa and the resource's codSursa is
    ''' returned. The row supplies codResursa and PozitieOriginal as parameters, while the estimate,
    ''' group and position codes are embedded in the SQL text.
    ''' </summary>
    Friend Shared Function getInfResursa(ByRef infResursa As Resursa, ByVal linie As DataRow, ByVal codDeviz As Long, _
    ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long, ByRef cmd As SqlCommand) As Long
        'linie este din tabela reteta temporara inca o data
        Dim infoCmd As String = "SELECT     Resursa.codSursa, Resursa.Pret, Resursa.Moneda, Resursa.Greutate, Resursa.PretAuto, Resursa.MonedaPretAuto, Resursa.codGrup1, Resursa.codGrup2, TipUtilaj, ConsumCarburant,ResursaTransportataSantier" & vbCrLf & _
        "FROM         Resursa INNER JOIN" & vbCrLf & _
        "                      Link_GrupResursa_Resursa ON Resursa.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & _
        vbCrLf & _
        "          Resursa.codResursa = Link_GrupResursa_Resursa.codResursa" & vbCrLf & _
        "WHERE     (Link_GrupResursa_Resursa.codDeviz = " & codDeviz & ") AND (Link_GrupResursa_Resursa.codGrupResursa = " & codGrupResursa & ") AND " & vbCrLf & _
        "                      (Link_GrupResursa_Resursa.codResursa = @codResursa) AND " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "(Link_GrupResursa_Resursa.PozitieInArticol = @PozitieOriginal) AND " & vbCrLf & _
        "                      (Link_GrupResursa_Resursa.PozitieInDeviz = " & PozitieInDeviz & ")"

        Dim CmdSelectRes As New SqlCommand(infoCmd, cmd.Connection, cmd.Transaction)
        CmdSelectRes.CommandTimeout = cmd.Connection.ConnectionTimeout
        CmdSelectRes.Parameters.AddWithValue("@codResursa", getLongValue(linie("codResursa")))
        CmdSelectRes.Parameters.AddWithValue("@PozitieOriginal", getLongValue(linie("PozitieOriginal")))
        Dim dr As SqlDataReader = CmdSelectRes.ExecuteReader
        Dim codResursaOrigine As Long
        Try
            ' Only the first row is used. If no row matches, reading the fields throws, and the
            ' Finally block still closes the reader so the shared connection stays usable.
            dr.Read()
            codResursaOrigine = dr("codSursa")
            infResursa.Pret = dr("Pret")
            infResursa.Moneda = dr("Moneda")
            infResursa.Greutate = dr("Greutate")
            infResursa.PretAuto = dr("PretAuto")
            infResursa.MonedaPretAuto = dr("MonedaPretAuto")
            infResursa.codGrup1 = dr("codGrup1")
            infResursa.codGrup2 = dr("codGrup2")
            infResursa.TipUtilaj = dr("TipUtilaj")
            infResursa.ConsumCarburant = dr("ConsumCarburant")
            ' ResursaTransportataSantier is converted with getBoolValue; the other fields are
            ' assigned directly from the reader.
            infResursa.Vagonabil = getBoolValue(dr("ResursaTransportataSantier"))
        Finally
            dr.Close()
        End Try
        Return codResursaOrigine
    End Function

#End Region


End Class
