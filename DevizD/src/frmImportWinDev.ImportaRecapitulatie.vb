' Writes one imported WinDev estimate, read from the in-memory sets dsImportWD and DsStructImport,
' into the SQL Server tables, running every command on the caller's connection and transaction.
' importaInvestitie, importaObiect and importaDeviz build the structure top-down: each returns the
' new database key, and the caller passes that key on as the parent of the next level.
' importaCapitol creates a chapter group and hands each of its component rows to the article and
' resource importers. importaRecapitulatie adds the summary with its indices. The importers add
' the codLinie of every source line they consume to randuriImportate.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient


Partial Public Class frmImportWinDev
    Inherits System.Windows.Forms.Form


#Region " Variables "

#End Region

    ''' <summary>
    ''' Builds the chapter as a GrupResursa row plus its link to the estimate, then imports the
    ''' chapter's components under that group.
    ''' </summary>
    Private Sub importaCapitol(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportWinDev.FisierRow, ByRef randuriImportate As ArrayList, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        ' One key from clsGetCod serves as codGrupResursa in both inserts and is passed to every
        ' component importer as the parent group.
        Dim codGrupResDeviz As Long = New clsGetCod("GrupResursa", "codGrupResursa", cnn, tran).getCodMax

        ' The group is stored with Tip 'NC', Nivel 1 and the file position as PozitieInDeviz. Dots
        ' are removed from the unit after OptimizareStrForSql and the result is trimmed.
        Dim strSql As String = "INSERT INTO GrupResursa (codDeviz, codGrupResursa, codSursa, Denumire, DenumireAlternativa, DistantaParcursa, " _
        & "GreutateMateriale, MaterialBeneficiar, Nivel, OreManopera, OreUtilaj, PozitieInDeviz, PretUnitarManopera, PretUnitarMateriale, PretUnitarTransport, PretUnitarUtilaj, " _
        & "ProcentMaterialMarunt, Simbol, Tip, ToneTransportate, UM)" & vbCrLf _
           & "VALUES(" & codDevizBD & ", " & codGrupResDeviz & ", 0, " _
           & "'" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', " _
           & "'" & utilDB.OptimizareStrForSql(row.Denumire, True) & "', " & "1, 0, 0, 1, 0, 0, " & row.Pozitie & ", 0, 0, 0, 0, 0, '" _
           & utilDB.OptimizareStrForSql(row.Simbol, True) & "', " _
           & "'NC', 0, " _
           & "'" & utilDB.OptimizareStrForSql(row.UM, True).Replace(".", "").Trim & "')"
        cmd.CommandText = strSql
        cmd.ExecuteNonQuery()

        ' The position is written twice, as a number in PozitieInDeviz and as quoted text in
        ' Poz_SF. PastreazaPozitia is whatever PastreazaPozitiaStrResetPozStocat returns for this
        ' estimate and position.
        strSql = "INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, Explicitat, Cantitate, IndexManopera, " _
     & "IndexMaterial, IndexTransport, IndexUtilaj, PozitieInDeviz, SporManopera, SporMaterial, SporTransport, SporUtilaj, Poz_SF, PastreazaPozitia) " & vbCrLf _
           & "VALUES (" & codDevizBD & ", " & codGrupResDeviz & ", " & "0, " _
           & utilDB.VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, " & row.Pozitie & ", " _
           & utilDB.VirgulaInPunctDec(row.SporManopera) & ", " _
           & utilDB.VirgulaInPunctDec(row.SporMaterial) & ", " _
           & utilDB.VirgulaInPunctDec(row.SporTransport) & ", " _
           & utilDB.VirgulaInPunctDec(row.SporUtilaj) & ", '" & row.Pozitie & "', " & PastreazaPozitiaStrResetPozStocat(codDevizBD, row.Pozitie) & ")"


        cmd.CommandText = strSql
        cmd.ExecuteNonQuery()

        ' Marks the chapter's own heading rows, matched by estimate, position and symbol, as
        ' imported.
        For Each rowR As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND Simbol='" & row.Simbol & "'")
            randuriImportate.Add(rowR.codLinie)
        Next

        ' Holds the component numbers already handled, so each NrComponenta is imported at most
        ' once even when several file rows share it.
        Dim arrListComponenteImportate As New ArrayList
        ' Rows are sorted by codLinie, so components are met in file order. NrComponenta > -1
        ' leaves out rows that are not numbered components.
        For Each rowR As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND codNormaCompusa='" & row.Simbol & "' AND Pozitie=" & row.Pozitie & " AND NrComponenta>-1", "codLinie")
            If arrListComponenteImportate.IndexOf(rowR.NrComponenta) <= -1 Then
                Select Case rowR.Tip
                    Case _tipArticol
                        ' An article whose Sursa is neither "A" nor "A_NC" imports nothing, but
                        ' its number is still recorded, so later rows with that number are
                        ' skipped.
                        If rowR.Sursa = "A" Then
                            importaArticolDirect(codDevizDS, codDevizBD, rowR, randuriImportate, cnn, tran, codGrupResDeviz, row.Cantitate)
                        ElseIf rowR.Sursa = "A_NC" Then
                            importaArticolDirect_NC(codDevizDS, codDevizBD, rowR, randuriImportate, cnn, tran, codGrupResDeviz, row.Cantitate)
                        End If
                        arrListComponenteImportate.Add(rowR.NrComponenta)
                    Case Else
                        ' A resource row is imported only if no Articol row shares its component
                        ' number. For example, if component 3 has a resource line followed by its
                        ' Articol line, the resource line is skipped and not recorded, and the
                        ' Articol line imports component 3.
                        If dsImportWD.Fisier.Select("codDeviz=" & rowR.codDeviz & " AND codNormaCompusa='" & row.Simbol & "' AND Pozitie=" & rowR.Pozitie & " AND NrComponenta=" & rowR.NrComponenta & " AND Tip='Articol'").GetUpperBound(0) <= -1 Then
                            importaResursaDirectaNormaCompusa(codDevizDS, codDevizBD, rowR, randuriImportate, codGrupResDeviz, cnn, tran, row.Cantitate)
                            arrListComponenteImportate.Add(rowR.NrComponenta)
                        End If
                End Select
            End If
        Next

        ' Every component row of the chapter is marked, including those skipped above, so none of
        ' them is imported again on its own.
        For Each rowR As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & row.codDeviz & " AND Pozitie=" & row.Pozitie & " AND codNormaCompusa='" & row.Simbol & "'")
            randuriImportate.Add(rowR.codLinie)
        Next


    End Sub

    Private Sub importaResursaDirectaNormaCompusa(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal row As dsImportWinDev.FisierRow, ByRef randuriImportate As ArrayList, ByVal codNormaCompusa As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal cantitateCapitol As Decimal)
        Dim codArticol As Long = -1
        ' codArticol starts at -1 and is passed to importaResursa. The value it holds afterwards
        ' is written as codResursa.
        importaResursa(codDevizDS, codDevizBD, row, randuriImportate, codArticol, cnn, tran)

        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        ' Component numbers of 100 and above, which populeazaResurseNormaCompusa assigns from 101
        ' upward, get no link row. The resource itself has still been imported and its rows are
        ' still marked.
        If row.NrComponenta < 100 Then

            'Cantitatea reprezinta cantitatea raportata la 1 m.p. a normei compuse. 
            'In WinDev am raportat-o la cantitatea capitolului.
            'Reimpartim cantitatea cu cantitatea capitolului ca sa fie raportata la 1 m.p. a normei compuse.
            Dim cant As Decimal = row.Cantitate
            ' A chapter quantity of 0 leaves the quantity undivided, avoiding a division by zero.
            ' Example: 50 with a chapter quantity of 200 is stored as 0.25.
            If cantitateCapitol <> 0 Then
                cant = cant / cantitateCapitol
            End If

            Dim strSql As String = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz," _
                                    & " Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, " _
                                    & "SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbCrLf _
                                    & "VALUES (" & codDevizBD _
                                    & ", " & codNormaCompusa & ", " & codArticol & "," & row.NrComponenta _
                                    & ", " & row.Pozitie _
                                    & ", " & utilDB.VirgulaInPunctDec(cant) & ", 0, 0, 0, 0, 0, 0, 0, 0, 0, 'R', '')"
            cmd.CommandText = strSql
            cmd.ExecuteNonQuery()

        End If
        ' Marks every file row of this component, matched by position, type, symbol and number,
        ' using the file's estimate code codDevizDS.
        For Each rowR As dsImportWinDev.FisierRow In dsImportWD.Fisier.Select("codDeviz=" & codDevizDS & " AND Pozitie=" & row.Pozitie & " AND Tip='" & row.Tip & "' AND Simbol='" & row.Simbol & "' AND NrComponenta=" & row.NrComponenta)
            randuriImportate.Add(rowR.codLinie)
        Next

    End Sub

    ''' <summary>
    ''' Imports a recipe resource and links it to codGrupResursa at pozInArticol, copying the
    ''' parent's four surcharges onto the link.
    ''' </summary>
    Private Sub importaResReteta(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByVal codGrupResursa As Long, ByVal pozInArticol As Integer, ByVal row As dsImportWinDev.FisierRow, ByRef randuriImportate As ArrayList, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim CodArticol As Long = -1
        importaResursa(codDevizDS, codDevizBD, row, randuriImportate, CodArticol, cnn, tran)
        Dim cmd As New SqlCommand
        cmd.Connection = cnn
        cmd.Transaction = tran

        Dim CantArticol As Decimal = 1
        Dim SporMat As Decimal = 0
        Dim SporMan As Decimal = 0
        Dim SporUti As Decimal = 0
        Dim SporTra As Decimal = 0

        Dim strSql As String
        ' A numbered component takes its parent values from GrupResursaParinti. Any other row
        ' reads them from the group's Link_Deviz_GrupResursa row, matched on estimate and
        ' position.
        If row.NrComponenta > -1 Then

            strSql = "SELECT Cantitate FROM GrupResursaParinti WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            CantArticol = cmd.ExecuteScalar

            strSql = "SELECT SporMaterial FROM GrupResursaParinti WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporMat = Optim.getDecimalValue(cmd.ExecuteScalar)

            strSql = "SELECT SporManopera FROM GrupResursaParinti WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporMan = Optim.getDecimalValue(cmd.ExecuteScalar)

            strSql = "SELECT SporUtilaj FROM GrupResursaParinti WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporUti = Optim.getDecimalValue(cmd.ExecuteScalar)

            strSql = "SELECT SporTransport FROM GrupResursaParinti WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporTra = Optim.getDecimalValue(cmd.ExecuteScalar)

        ElseIf row.NrComponenta < 100 Then

            strSql = "SELECT Cantitate FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            CantArticol = cmd.ExecuteScalar

            strSql = "SELECT SporMaterial FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporMat = Optim.getDecimalValue(cmd.ExecuteScalar)

            strSql = "SELECT SporManopera FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporMan = Optim.getDecimalValue(cmd.ExecuteScalar)

            strSql = "SELECT SporUtilaj FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporUti = Optim.getDecimalValue(cmd.ExecuteScalar)

            strSql = "SELECT SporTransport FROM Link_Deviz_GrupResursa WHERE codGrupResursa=" & codGrupResursa & " AND codDeviz=" & codDevizBD & " AND PozitieInDeviz=" & row.Pozitie
            cmd.CommandText = strSql
            SporTra = Optim.getDecimalValue(cmd.ExecuteScalar)

        End If
        ' As in importaResursaDirectaNormaCompusa, component numbers of 100 and above write no
        ' link. The row is still marked at the end.
        If row.NrComponenta < 100 Then
            strSql = "INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, codResursa, PozitieInArticol, PozitieInDeviz," _
                                & " Cantitate, codLista, IndexManopera, IndexMaterial, IndexUtilaj, IndexTransport, SporManopera, " _
                                & "SporMaterial, SporTransport, SporUtilaj, Sursa, UMLista) " & vbCrLf _
                                & "VALUES (" & codDevizBD _
                                & ", " & codGrupResursa & ", " & CodArticol & ", " & pozInArticol _
                                & ", " & row.Pozitie _
                                & ", " & utilDB.VirgulaInPunctDec(row.Cantitate) & ", 0, 0, 0, 0, 0, " _
                                & utilDB.VirgulaInPunctDec(SporMan) & ", " _
                                & utilDB.VirgulaInPunctDec(SporMat) & ", " _
                                & utilDB.VirgulaInPunctDec(SporTra) & ", " _
                                & utilDB.VirgulaInPunctDec(SporUti) & ", " _
                               & "@Sursa, '')"

            cmd.CommandText = strSql
            ' Sursa is the only value sent as a parameter. The rest of the statement is built as
            ' text.
            cmd.Parameters.AddWithValue("@Sursa", row.Sursa)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Throw
            End Try
        End If
        ' The row is marked even when no link was inserted.
        randuriImportate.Add(row.codLinie)
    End Sub

    ''' <summary>
    ''' Creates one Recapitulatie for the estimate, then one Indici row per summary line of the
    ''' source estimate codDevizDS.
    ''' </summary>
    Private Sub importaRecapitulatie(ByVal codDevizDS As Integer, ByVal codDevizBD As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        ' Select(...)(0) throws when DsStructImport has no estimate with this code.
        Dim numeDevizLucrari As String = DsStructImport.Devize.Select("codDeviz=" & codDevizDS)(0)("Denumire").ToString
        ' The summary key is the negated estimate key, so estimate 57 gets summary -57.
        Dim codRecapitulatie As Long = -codDevizBD

        Dim strSql As String = "INSERT INTO Recapitulatie(codRecapitulatie, codDeviz, Denumire)" & vbCrLf _
            & "VALUES (" & codRecapitulatie & ", " & codDevizBD & ", '" _
            & utilDB.OptimizareStrForSql("Recapitulatie DL " & numeDevizLucrari, True) & "')"

        Dim cmd As New SqlCommand(strSql, cnn, tran)
        cmd.ExecuteNonQuery()

        Dim Secventa As Integer = 0
        Dim Nivel As Long = -1
        For Each rowR As dsImportWinDev.RecapitulatiiRow In DsStructImport.Recapitulatii.Select("codDeviz=" & codDevizDS)
            ' The counter restarts whenever the level changes, not only when it rises. Levels 0,
            ' 0, 1, 0 give positions "1. 1", "1. 2", "2. 1", "1. 1".
            If Nivel <> rowR.Nivel Then
                Secventa = 0
            End If
            Secventa += 1

            ' These name prefixes force flags on the dataset row itself, so the change stays in
            ' DsStructImport after the insert.
            If rowR.Denumire.StartsWith("Cota aprovizionare") Then rowR.AplicatMaterial = True
            If rowR.Denumire.StartsWith("MANIPULARE MANUALA") Then rowR.AplicatGreutateMaterial = True
            If rowR.Denumire.StartsWith("MANIPULARE MECANICA") Then rowR.AplicatGreutateMaterial = True

            Nivel = rowR.Nivel
            Dim nivLit As Long = 0

            ' Levels 0 to 3 become 1 to 4. Any other level leaves nivLit at 0, giving positions
            ' such as "0. 1".
            Select Case Nivel
                Case 0
                    nivLit = 1
                Case 1
                    nivLit = 2
                Case 2
                    nivLit = 3
                Case 3
                    nivLit = 4
            End Select

            Dim Pozitie As String = nivLit.ToString & ". " & Secventa.ToString

            Dim codIndice As Long = New clsGetCod("Indici", "codIndice", cnn, tran).getCodMax
            ' Nivel is written as the expression level+1 and summed by SQL Server. TipValoare
            ' prefers "lei/tona" when both weight and hours flags are set. CInt(True) is -1 in
            ' Visual Basic, so true flags go into the SQL text as -1.
            strSql = "INSERT INTO Indici (codRecapitulatie, codDeviz, codIndice, Nivel, Pozitie, Denumire, Valoare, TipValoare, AplicatMaterial, AplicatManopera, AplicatUtilaj, AplicatTransport, AplicatGreutateMaterial, AplicatOreManopera)" _
     & "VALUES (" & codRecapitulatie & ", " & codDevizBD & ", " & codIndice & ", " & rowR.Nivel & "+1, '" & Pozitie & "', '" & utilDB.OptimizareStrForSql(rowR.Denumire, True) & "', " & utilDB.VirgulaInPunctDec(rowR.Procent) & ", '" & IIf(rowR.AplicatGreutateMaterial, "lei/tona", IIf(rowR.AplicatOreManopera, "lei/ora", "%")).ToString & "', " & CInt(rowR.AplicatMaterial) & ", " & CInt(rowR.AplicatManopera) & ", " & CInt(rowR.AplicatUtilaj) & ", " & CInt(rowR.AplicatTransport) & ", " & CInt(rowR.AplicatGreutateMaterial) & ", " & CInt(rowR.AplicatOreManopera) & ")"
            cmd = New SqlCommand(strSql, cnn, tran)
            cmd.ExecuteNonQuery()
        Next
    End Sub

#Region "Importare structura WinDev"

    Private Function importaInvestitie(ByVal codInvestitie As Integer, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codInvestitieBD As Long = 0

        Dim numeInvestitie As String = DsStructImport.Investitii.Select("codInvestitie=" & codInvestitie)(0)("Denumire").ToString
        ' The investment is added under _codStructura. The returned key becomes the parent passed
        ' to importaObiect.
        codInvestitieBD = UtilInv.AddStructuraNoua(_codStructura, 100, numeInvestitie, False, cnn, tran, 0, True, Today)

        Return codInvestitieBD
    End Function

    Private Function importaObiect(ByVal codObiect As Integer, ByVal codInvestitieBD As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codObiectBD As Long = 0

        Dim numeObiect As String = DsStructImport.Obiecte.Select("codObiect=" & codObiect)(0)("Denumire").ToString
        ' The object is added under the investment key it receives and returns its own key for the
        ' estimates below it.
        codObiectBD = UtilInv.AddStructuraNoua(codInvestitieBD, 101, numeObiect, False, cnn, tran, 0, True, Today)

        Return codObiectBD
    End Function

    Private Function importaDeviz(ByVal codDeviz As Integer, ByVal codParinte As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim codDevizBD As Long = 0

        ' Like the other structure importers, this throws when no row in DsStructImport matches
        ' the code, and returns the key produced by addDevizNou.
        Dim numeDeviz As String = DsStructImport.Devize.Select("codDeviz=" & codDeviz)(0)("Denumire").ToString
        codDevizBD = UtilInv.addDevizNou(codParinte, numeDeviz, cnn, tran, True, True, True)

        Return codDevizBD
    End Function

#End Region

End Class
