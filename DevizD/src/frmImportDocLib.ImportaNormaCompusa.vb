' Copies rows of the dsImportDL.Fisier dataset table into the estimate tables of a SQL Server
' database, using a connection and transaction supplied by the caller. importaNormaCompusa creates
' a group header of type 'NC' with its Link_Deviz_GrupResursa row, then walks the component rows
' that name that header's symbol as codNormaCompusa. It hands each component number once to
' importaArticolDirect or to importaResursaDirectaNormaCompusa. importaArticolResDinLista and
' importaResReteta attach a child article or a resource under an existing group. Each routine
' appends the codLinie of rows it consumed to the shared randuriImportate list, and link rows read
' quantities written by earlier inserts, so a parent must be inserted before its components.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form


#Region "Functii vechi - nu se mai folosesc - se importa totul ca normaCompusa"


    ''' <summary>
    ''' Inserts a type 'A' group under codGrupParinte and links it through GrupResursaParinti with a
    ''' quantity relative to the parent's. It sets the group's level to the parent's level plus one,
    ''' then creates one Resursa row and links it at position 1 with quantity 1.
    ''' </summary>
    Private Sub importaArticolResDinLista(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportDocLib.FisierRow, ByVal codGrupParinte As Long, ByRef randuriImportate As ArrayList, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)


        ' Every statement runs on the caller's connection and transaction, so the whole import
        ' commits or rolls back as one unit.
        Dim cmd As New SqlCommand
        With cmd
            .Connection = cnn
            .Transaction = tran
        End With

        'pentru inceput trebuie sa adaug in deviz articlolul - utilberis
        Dim cantArticol As Decimal

        ' clsGetCod is given the same connection and transaction and supplies the key for the new
        ' GrupResursa row.
        Dim cod As New GarneTo.Utilitare.clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)

        Dim codGrupResursa As Long = cod.getCodMax


        Dim query As String

        'inserez articolul in Deviz
        query = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, " & _
                "DistantaParcursa, GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, " & _
                "PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, " & _
                "Simbol, Tip, ToneTransportate, UM)" & vbNewLine & _
                "VALUES(" + codDevizBD.ToString + ", " & codGrupResursa & ", 0, '" & _
                utilDB.OptimizareStrForSql(row.Denumire, True) & "','" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', 1, 0, 0, 1, 0, 0, " & _
                row.Pozitie.ToString & ", 0, 0, 0, 0, 0, '" & _
                utilDB.OptimizareStrForSql(row.Simbol, True) & "', 'A', 0, '" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim & "')"
        ' Denumire fills both name columns. UM loses its dots and surrounding spaces, so "buc." is
        ' stored as "buc". Nivel is written as 1 here and is corrected by the UPDATE further down.
        cmd.CommandText = query
        cmd.ExecuteNonQuery()

        'trebuie sa pun cantitatea articolului nou sa fie egala cu poarta toata cantitatea pe care am avut-o:
        query = "SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupParinte & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

        cmd.CommandText = query

        ' The parent's link quantity at the same position becomes the divisor for this row's
        ' quantity. The scalar result is converted implicitly to Decimal.
        cantArticol = cmd.ExecuteScalar

        'inseram in grupResursaParinti
        query = "INSERT INTO GrupResursaParinti (codDeviz, codGrupResursa, PozitieInDeviz, PozitieInParinte, " & _
                "codParinte, Cantitate, Explicitat, SporMaterial, SporManopera, SporUtilaj, SporTransport, IndexMaterial, " & _
                "IndexManopera, IndexUtilaj, IndexTransport) " & vbNewLine & _
                "VALUES (" + codDevizBD.ToString + ", " & codGrupResursa & ", " & _
                row.Pozitie & ", " & row.NrComponenta & ", " & _
                codGrupParinte & ", " & utilDB.VirgulaInPunctDec(row.Cantitate / cantArticol) & ", 0, " & _
                utilDB.VirgulaInPunctDec(row.SporMaterial) & ", " & _
                utilDB.VirgulaInPunctDec(row.SporManopera) & ", " & _
                utilDB.VirgulaInPunctDec(row.SporUtilaj) & ", " & _
                utilDB.VirgulaInPunctDec(row.SporTransport) & ", 0, 0, 0, 0)"

        ' The stored Cantitate is per unit of the parent: a row quantity of 20 under a parent
        ' quantity of 4 gives 5. PozitieInParinte takes the row's NrComponenta.
        cmd.CommandText = query

        cmd.ExecuteNonQuery()

        ' The level is read from the parent group (codGrupParinte) at the same position, not from
        ' the group just inserted.
        query = "SELECT nivel FROM GrupResursa WHERE codGrupResursa=" & codGrupParinte & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

        cmd.CommandText = query

        Dim oNiv As Object = cmd.ExecuteScalar
        ' A DBNull level counts as 0, so such a parent gives a child level of 1. A parent at level
        ' 2 gives 3.
        Dim nivel As Long = CInt(IIf(IsDBNull(oNiv), 0, oNiv)) + 1
        query = "UPDATE GrupResursa SET Nivel=" & nivel & " WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

        cmd.CommandText = query
        cmd.ExecuteNonQuery()


        'adaug randurile importate in arrayList - ne trebuie ulterior
        Dim r As dsImportDocLib.FisierRow
        ' Collects every dataset row with the same estimate, position and symbol. Apostrophes are
        ' doubled because DataTable.Select uses quoted string literals.
        For Each r In dsImportDL.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & row.Simbol.Replace("'", "''") & "'")
            randuriImportate.Add(r.codLinie)
        Next


        ' PlajeCoduri supplies the start of a free code range, and the next resource code is
        ' searched between that start and start + 10000000.
        Dim codResursaPrim As Long = New GarneTo.Utilitare.PlajeCoduri("Resursa", "codResursa", cmd).getPlajaLibera

        Dim codResursaBD As Long
        codResursaBD = New GarneTo.Utilitare.clsGetCod("Resursa", "codResursa", cmd, codResursaPrim, codResursaPrim + 10000000).getCodMax_PlajeCoduri

        ' A result equal to the upper bound means the range is full. The free ranges are
        ' recomputed and the search repeats once in the new range.
        If codResursaBD = codResursaPrim + 10000000 Then 'inseamna ca am ocupata toata plaja si trebuie marcata prima plaja libera

            Dim plajeCoduri As New GarneTo.Utilitare.PlajeCoduri("Resursa", "codResursa", cmd)
            plajeCoduri.determinaPlajeLibere("Resursa", "codResursa")
            codResursaPrim = plajeCoduri.getPlajaLibera
            codResursaBD = New GarneTo.Utilitare.clsGetCod("Resursa", "codResursa", cmd, codResursaPrim, codResursaPrim + 10000000).getCodMax_PlajeCoduri

        End If

        ' The type comes from the first positive unit price, checked in the order material,
        ' labour, equipment, transport. If none is positive, the type stays material with the
        ' material price. For example, PUMateriale 0 and PUManopera 12.5 give type 2 with price
        ' 12.5.
        Dim tipArticol As Integer = 1 'material
        Dim pretArticol As Decimal = CDec(row.PUMateriale)
        If row.PUMateriale > 0 Then
            tipArticol = 1 'material
        ElseIf row.PUManopera > 0 Then
            tipArticol = 2 'manopera
            pretArticol = CDec(row.PUManopera)
        ElseIf row.PUUtilaje > 0 Then
            tipArticol = 3 'utilaj
            pretArticol = CDec(row.PUUtilaje)
        ElseIf row.PUTransport > 0 Then
            tipArticol = 4 'transport
            pretArticol = CDec(row.PUTransport)
        End If

        'inserez resursa in deviz
        query = "INSERT INTO Resursa (codDeviz, codResursa, codSursa, Tip, Simbol, Denumire," & _
               "DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, " & _
               "SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, " & _
                "DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta) " & vbNewLine & _
           "VALUES (" + codDevizBD.ToString + ", " & codResursaBD & ", 0, " & tipArticol & ", '" & utilDB.OptimizareStrForSql(row.Simbol, True) & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "','" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim & "', 1, " & utilDB.VirgulaInPunctDec(row.Greutate) & ", 0, 0, 'Diverse', 'Diverse', " & utilDB.VirgulaInPunctDec(pretArticol) & ", 'lei', " & _
    "'" & GarneTo.Utilitare.utilListePreturi.SursaPret.LibrarieDoclib.ToString & "', GETDATE(), GETDATE(), '" & utilDB.OptimizareStrForSql(row.Simbol, True) & "', '" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', '" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim & "', 0, 'Furnizor DocLib', 0, 0, 'Diverse', 'Diverse')"
        ' The resource gets currency 'lei', group names 'Diverse', the enum name LibrarieDoclib as
        ' price source, and the server's current date for both price dates.
        cmd.CommandText = query
        cmd.ExecuteNonQuery()

        query = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, " & _
                                                      "IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, " & _
                                                      "SporTransport, SporUtilaj, Sursa, UMLista) " & vbNewLine & _
                "VALUES (" + codDevizBD.ToString + ", " & codGrupResursa & ", " & codResursaBD & ", " & _
                "1, " & row.Pozitie & ", 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
        ' Links the new resource as the only entry of the new group: position 1, quantity 1,
        ' source 'R'.
        cmd.CommandText = query
        cmd.ExecuteNonQuery()


    End Sub

    ''' <summary>
    ''' Builds a composite-norm header from row and then imports its components under it. The
    ''' header's Link_Deviz_GrupResursa row has to be written first because component inserts read
    ''' its Cantitate.
    ''' </summary>
    Private Sub importaNormaCompusa(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportDocLib.FisierRow, ByRef randuriImportate As ArrayList, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlCommand
        With cmd
            .Connection = cnn
            .Transaction = tran
        End With

        Dim query As String

        ' The new header key is also passed as the parent key to every component import below.
        Dim cod As New GarneTo.Utilitare.clsGetCod("GrupResursa", "codGrupResursa", cnn, tran)
        Dim codGrupResursa As Long = cod.getCodMax

        query = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire,DenumireAlternativa, " & _
                "DistantaParcursa, GreutateMateriale, " & _
                "MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, " & _
                "PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, ProcentMaterialMarunt, " & _
                "Simbol, Tip, ToneTransportate, UM)" & vbNewLine & _
                "VALUES(" + codDevizBD.ToString + ", " & codGrupResursa & ", 0, '" & _
                utilDB.OptimizareStrForSql(row.Denumire, True) & "','" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', 1, 0, 0, 1, 0, 0, " & _
                row.Pozitie.ToString & ", 0, 0, 0, 0, 0, '" & _
                utilDB.OptimizareStrForSql(row.Simbol, True) & "', 'NC', 0, '" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim & "')"
        ' The header is stored with type 'NC'. The name, UM and level handling is the same as for
        ' type 'A' groups.
        cmd.CommandText = query
        cmd.ExecuteNonQuery()

        'INSERT PRIMELE COMPONENTE CARE NU AU NUMAR COMPONENTA LEGAT
        query = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, IndexMaterial, " & _
                "IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF, PastreazaPozitia) " & vbNewLine & _
                "VALUES (" + codDevizBD.ToString + ", " & codGrupResursa & ", 0, " & _
                utilDB.VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, " & row.Pozitie & ", " & utilDB.VirgulaInPunctDec(row.SporManopera) & ", " & _
                utilDB.VirgulaInPunctDec(row.SporMaterial) & ", " & utilDB.VirgulaInPunctDec(row.SporTransport) & ", " & utilDB.VirgulaInPunctDec(row.SporUtilaj) & ", '" & row.Pozitie & "', " & PastreazaPozitiaStrResetPozStocat(codDevizBD, row.Pozitie) & ")"
        ' The link carries the row's full quantity and its four markups. Poz_SF holds the position
        ' as text, and PastreazaPozitia comes from PastreazaPozitiaStrResetPozStocat for this
        ' estimate and position.
        cmd.CommandText = query
        cmd.ExecuteNonQuery()


        'adaug randurile importate in arrayList - ne trebuie ulterior
        Dim r As dsImportDocLib.FisierRow
        ' Records the header's own dataset rows, matched by estimate, position and symbol.
        For Each r In dsImportDL.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & row.Simbol.Replace("'", "''") & "'")
            randuriImportate.Add(r.codLinie)
        Next

        'in continuare trebuie inserate restul componentelor din NormaCompusa - care reprezinta foarte multe resurse...
        Dim rFisier As dsImportDocLib.FisierRow
        ' listaNrComponente holds component numbers already handled; IndexOf returns -1 for a
        ' number not yet seen.
        Dim listaNrComponente As New ArrayList
        Dim tipArticol As String
        ' Component rows are those whose codNormaCompusa equals the header symbol at the same
        ' position.
        For Each rFisier In dsImportDL.Fisier.Select("codDeviz=" & row.codDeviz & " AND codNormaCompusa='" & row.Simbol.Replace("'", "''") & "' AND Pozitie=" & row.Pozitie)
            If listaNrComponente.IndexOf(rFisier.NrComponenta) <= -1 Then
                tipArticol = rFisier.Tip
                ' With Option Compare Text this string comparison ignores letter case. An article
                ' component is imported with the header key as its parent.
                If tipArticol = _tipArticol Then 'trebuie importat articolul in deviz!!!
                    importaArticolDirect(codDevizDS, codDevizBD, rFisier, randuriImportate, cnn, tran, codGrupResursa)
                    listaNrComponente.Add(rFisier.NrComponenta)
                Else
                    ' GetUpperBound(0) is -1 for an empty result, so a non-article row is imported
                    ' only when no 'Articol' row shares its component number. A skipped number is
                    ' not added to the list, so later rows with that number go through the same
                    ' check again.
                    If dsImportDL.Fisier.Select("codDeviz=" & rFisier.codDeviz & " AND codNormaCompusa='" & row.Simbol.Replace("'", "''") & "' AND Pozitie=" & rFisier.Pozitie & " AND NrComponenta=" & rFisier.NrComponenta & " AND Tip='Articol'").GetUpperBound(0) <= -1 Then 'verifica sa nu fie gata importat ca articol !!!
                        importaResursaDirectaNormaCompusa(codDevizDS, codDevizBD, rFisier, randuriImportate, codGrupResursa, cnn, tran)
                        listaNrComponente.Add(rFisier.NrComponenta)
                    End If
                End If
            End If
        Next

        'adaug randurile importate in arrayList - ne trebuie ulterior
        For Each r In dsImportDL.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & row.Simbol.Replace("'", "''") & "'")
            ' This filter matches the one before the loop, so these codLinie values are added to
            ' randuriImportate a second time.
            randuriImportate.Add(r.codLinie)
        Next

    End Sub


    ''' <summary>
    ''' Imports one resource through importaResursa and links it to the composite-norm group
    ''' codNormaCompusa. Its quantity is scaled to one unit of the header.
    ''' </summary>
    Private Sub importaResursaDirectaNormaCompusa(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportDocLib.FisierRow, ByRef randuriImportate As ArrayList, ByVal codNormaCompusa As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)


        Dim codResursaBD As Long = -1

        ' codResursaBD starts at -1 and is passed to importaResursa. Whatever value it holds after
        ' the call is written as codResursa in the link.
        importaResursa(codDevizDS, codDevizBD, row, randuriImportate, codResursaBD, cnn, tran)

        Dim cmd As New SqlCommand

        With cmd
            .Connection = cnn
            .Transaction = tran
        End With

        'trebuie cumva sa refac cantitatea...gracias doclib!!
        'trebuie sa pun cantitatea articolului nou sa fie egala cu poarta toata cantitatea pe care am avut-o:
        Dim cantArticol As Decimal
        Dim query As String = "SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codNormaCompusa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

        cmd.CommandText = query

        ' The header quantity is the divisor. A component quantity of 10 under a header quantity
        ' of 2 is stored as 5.
        cantArticol = cmd.ExecuteScalar

        query = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, " & _
                                                          "IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, " & _
                                                          "SporTransport, SporUtilaj, Sursa, UMLista) " & vbNewLine & _
                "VALUES (" + codDevizBD.ToString + ", " & codNormaCompusa & ", " & codResursaBD & "," & row.NrComponenta & ", " & row.Pozitie & ", " & utilDB.VirgulaInPunctDec(row.Cantitate / cantArticol) & ", 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
        ' PozitieInArticol takes the component's NrComponenta, so components keep their numbering
        ' inside the group.
        cmd.CommandText = query
        cmd.ExecuteNonQuery()

        Dim r As dsImportDocLib.FisierRow
        ' This filter uses codDevizDS rather than row.codDeviz. It requires an empty SimbolReteta,
        ' which leaves out recipe rows, and it also matches on type and component number.
        For Each r In dsImportDL.Fisier.Select("codDeviz=" & codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='" & row.Tip.Replace("'", "''") & "' AND SimbolReteta='' AND Simbol='" & row.Simbol.Replace("'", "''") & "' AND NrComponenta=" & row.NrComponenta)
            randuriImportate.Add(r.codLinie)
        Next

    End Sub

    ''' <summary>
    ''' Links one resource, imported by importaResursa, into group codGrupResursa at position
    ''' pozInArticol. Markups are copied from the group's estimate link when the group is top-level.
    ''' </summary>
    Private Sub importaResReteta(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal codGrupResursa As Long, ByVal pozInArticol As Integer, ByVal row As dsImportDocLib.FisierRow, ByRef randuriImportate As ArrayList, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim codResursaBD As Long = -1
        importaResursa(codDevizDS, codDevizBD, row, randuriImportate, codResursaBD, cnn, tran)

        Dim cmd As New SqlCommand
        With cmd
            .Connection = cnn
            .Transaction = tran
        End With

        'trebuie cumva sa refac cantitatea...gracias doclib!!
        'trebuie sa pun cantitatea articolului nou sa fie egala cu poarta toata cantitatea pe care am avut-o:

        Dim cantArticol As Decimal = 1

        Dim sporMaterial As Decimal = 0
        Dim sporManopera As Decimal = 0
        Dim sporUtilaj As Decimal = 0
        Dim sporTransport As Decimal = 0

        Dim queryStr As String

        ' A component number above -1 marks a nested group, so its quantity is read from
        ' GrupResursaParinti and the markups stay 0. Otherwise the quantity and all four markups
        ' are read from Link_Deviz_GrupResursa. In both branches cantArticol is read, but the
        ' insert below writes row.Cantitate as it is.
        If row.NrComponenta > -1 Then 'ia din grupResursaParinti
            queryStr = "SELECT Cantitate FROM GrupResursaParinti WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

            cmd.CommandText = queryStr

            cantArticol = cmd.ExecuteScalar
        Else 'ia din link_deviz_GrupResursa

            queryStr = "SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

            cmd.CommandText = queryStr

            cantArticol = cmd.ExecuteScalar

            queryStr = "SELECT SporMaterial FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

            cmd.CommandText = queryStr

            ' Each markup scalar is converted through Optim.getDecimalValue before use.
            sporMaterial = GarneTo.Utilitare.Optim.getDecimalValue(cmd.ExecuteScalar)

            queryStr = "SELECT SporManopera FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

            cmd.CommandText = queryStr

            sporManopera = GarneTo.Utilitare.Optim.getDecimalValue(cmd.ExecuteScalar)

            queryStr = "SELECT SporUtilaj FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

            cmd.CommandText = queryStr

            sporUtilaj = GarneTo.Utilitare.Optim.getDecimalValue(cmd.ExecuteScalar)

            queryStr = "SELECT SporTransport FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie

            cmd.CommandText = queryStr

            sporTransport = GarneTo.Utilitare.Optim.getDecimalValue(cmd.ExecuteScalar)

        End If


        'acum sa vedem cum insereaza asta ... pozitie in articol...
        queryStr = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz, Cantitate, codLista, " & _
                                                      "IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, SporMaterial, " & _
                                                      "SporTransport, SporUtilaj, Sursa, UMLista) " & vbNewLine & _
                "VALUES (" + codDevizBD.ToString + ", " & codGrupResursa & ", " & codResursaBD & ", " & pozInArticol & ", " & row.Pozitie & ", " & utilDB.VirgulaInPunctDec(row.Cantitate) & _
                        ", 0, 0, 0, 0, 0, " & utilDB.VirgulaInPunctDec(sporManopera) & ", " & utilDB.VirgulaInPunctDec(sporMaterial) & ", " & utilDB.VirgulaInPunctDec(sporTransport) & ", " & utilDB.VirgulaInPunctDec(sporUtilaj) & ", 'R', '')"
        ' The markups read above are written in the column order the INSERT lists, which is
        ' manopera, material, transport, utilaj.
        cmd.CommandText = queryStr

        ' Any exception from this insert is caught and ignored, so the import continues and the
        ' row is still recorded below.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' Only this row's codLinie is recorded here, not other rows with the same symbol.
        randuriImportate.Add(row.codLinie)

    End Sub



#End Region

End Class
