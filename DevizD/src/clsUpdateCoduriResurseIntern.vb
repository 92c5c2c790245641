' Renumbers resource codes lying between 50,000,000 and 100,000,000 into a consecutive run placed
' after a starting code. It works on five tables: materials, labour, equipment, transport and
' resource lists. All work happens in the constructor, which picks one Update routine by resource
' type. That routine opens the connection, begins one transaction, calls the matching m_update
' helper, commits, and only then writes the advanced counter back through gUseri. The starting
' code comes either from that counter, when the flag is set, or from the table's largest code
' below the range. The helpers share cnn, tran, m_codHasp and m_UpdateLista, so they work only
' between a caller's BeginTransaction and Commit.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Public Class clsUpdateCoduriResurseIntern

    ''' <summary>
    ''' Shared instance from GetInstance; this class uses it only to read and write the code counter
    ''' through getCodMAX and setCodMAX.
    ''' </summary>
    Dim gUseri As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
    ''' <summary>
    ''' One connection per instance, created here but opened only inside an Update routine; every
    ''' SQL call below passes it together with tran.
    ''' </summary>
    Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    ''' <summary>
    ''' Begun by each Update routine before any helper runs; the helpers assume it is already open
    ''' on cnn.
    ''' </summary>
    Dim tran As SqlTransaction
    Dim m_tipRes As enum_tipResursaImportata
    ''' <summary>
    ''' When True, new codes continue from m_codHasp instead of from each table's own maximum below
    ''' the range.
    ''' </summary>
    Dim m_updateCoduriHasp As Boolean
    ''' <summary>
    ''' Set to True only by UpdateListe; it switches the helpers to renumber only resources that
    ''' have a link row, using DENSE_RANK.
    ''' </summary>
    Dim m_UpdateLista As Boolean = False
    ''' <summary>
    ''' Bounds of the codes to renumber, both inclusive in the UPDATE filters; the starting-code
    ''' lookup uses codes strictly below the lower bound.
    ''' </summary>
    Dim m_codMinimUpdate As ULong = 50000000
    Dim m_codMaximUpdate As ULong = 100000000
    ''' <summary>
    ''' Running start value. The constructor reads it, each step advances it by the rows updated
    ''' plus one, and it is stored back only after a commit.
    ''' </summary>
    Dim m_codHasp As ULong

    ''' <summary>
    ''' Creating the object performs the whole update. An enum value outside the five cases does
    ''' nothing, and the connection is never opened.
    ''' </summary>
    Public Sub New(ByVal updatecoduriDupaHasp As Boolean, ByVal tipRes As enum_tipResursaImportata)
        m_tipRes = tipRes
        m_updateCoduriHasp = updatecoduriDupaHasp
        If m_updateCoduriHasp Then
            ' Read once before any SQL runs, so every table in this run continues the same
            ' sequence.
            m_codHasp = gUseri.getCodMAX(New Byte() {}, True)
        End If

        Select Case m_tipRes
            Case enum_tipResursaImportata.Materiale
                UpdateMateriale()
            Case enum_tipResursaImportata.ManoperaDeviz
                UpdateManopera()
            Case enum_tipResursaImportata.Utilaje
                UpdateUtilaje()
            Case enum_tipResursaImportata.Transport
                UpdateTransport()
            Case enum_tipResursaImportata.Liste
                UpdateListe()
        End Select
    End Sub

    ''' <summary>
    ''' Renumbers only the materials table. The labour, equipment and transport routines below
    ''' repeat this exact pattern with their own helper.
    ''' </summary>
    Private Sub UpdateMateriale()
        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            Me.m_updateMateriale()
            ' The commit comes before setCodMAX, so the stored counter advances only when the new
            ' codes were actually written.
            tran.Commit()
            If m_updateCoduriHasp Then
                gUseri.setCodMAX(m_codHasp)
            End If
            MessageBox.Show("Coduri Updatate cu succes")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' A failing rollback is ignored, so the original exception is the one shown and
            ' rethrown.
            Try
                tran.Rollback()
            Catch exRoll As Exception

            End Try
            ' The connection is closed here and again in Finally; on success only Finally closes
            ' it.
            cnn.Close()
            Throw ex
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub UpdateManopera()
        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            Me.m_updateManopera()
            tran.Commit()
            If m_updateCoduriHasp Then
                gUseri.setCodMAX(m_codHasp)
            End If
            MessageBox.Show("Coduri Updatate cu succes")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Try
                tran.Rollback()
            Catch exRoll As Exception

            End Try
            cnn.Close()
            Throw ex
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub UpdateUtilaje()
        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            Me.m_UpdateUtilaje()
            tran.Commit()
            If m_updateCoduriHasp Then
                gUseri.setCodMAX(m_codHasp)
            End If
            MessageBox.Show("Coduri Updatate cu succes")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Try
                tran.Rollback()
            Catch exRoll As Exception

            End Try
            cnn.Close()
            Throw ex
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub UpdateTransport()
        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            Me.m_updateTransport()
            tran.Commit()
            If m_updateCoduriHasp Then
                gUseri.setCodMAX(m_codHasp)
            End If
            MessageBox.Show("Coduri Updatate cu succes")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Try
                tran.Rollback()
            Catch exRoll As Exception

            End Try
            cnn.Close()
            Throw ex
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lists are renumbered first, then the four resource tables, all in one transaction, so a
    ''' failure at any step undoes every step.
    ''' </summary>
    Private Sub UpdateListe()
        m_UpdateLista = True
        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            Dim sql As String
            Dim codLst As ULong
            ' With the flag set, the lists start from the counter read in the constructor.
            If m_updateCoduriHasp Then
                codLst = m_codHasp
            Else
                ' Example: if the largest code below 50,000,000 is 1200 and the in-range codes are
                ' 50000007 and 50000020, they become 1201 and 1202.
                sql = "SELECT MAX(codListaResurse) FROM ListaResurse WHERE codListaResurse<" & m_codMinimUpdate
                codLst = getULongValue(utilDB.executeScalar(sql, cnn, tran), 0)
            End If

            ' ROW_NUMBER over ascending codes keeps the old relative order, and the subquery is
            ' joined back to the target table by the old code.
            sql = "UPDATE ListaResurse SET codListaResurse=" & codLst & "+ Sub.Nr " & vbCrLf & _
                  "   FROM (SELECT LR.codListaResurse, ROW_NUMBER() OVER(ORDER By LR.codListaResurse ASC) AS Nr FROM ListaResurse LR " & vbCrLf & _
                  "         WHERE LR.codListaResurse>=" & m_codMinimUpdate & " AND LR.codListaResurse<=" & m_codMaximUpdate & _
                  ") Sub " & vbCrLf & "INNER JOIN ListaResurse L ON Sub.codListaResurse=L.codListaResurse "

            Dim nrRand As Integer = utilDB.executeNonQuery(sql, cnn, tran)
            If m_updateCoduriHasp Then
                ' The sum is computed in Decimal and converted back by getULongValue. Example:
                ' counter 5000 with 3 rows updated assigns 5001 to 5003, and the counter becomes
                ' 5004. The next table then starts at 5005, so one code is skipped between tables.
                m_codHasp = getULongValue(CDec(m_codHasp) + CDec(nrRand) + CDec(1), 0)
            End If

            ' Because m_UpdateLista is now True, each helper renumbers only linked resources. With
            ' the flag set, each helper starts from the counter as the previous step left it.
            Me.m_updateMateriale()
            Me.m_updateManopera()
            Me.m_UpdateUtilaje()
            Me.m_updateTransport()

            tran.Commit()
            If m_updateCoduriHasp Then
                gUseri.setCodMAX(m_codHasp)
            End If
            MessageBox.Show("Coduri Updatate cu succes")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Try
                tran.Rollback()
            Catch exRoll As Exception

            End Try
            cnn.Close()
            Throw ex
        Finally
            cnn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Must run while tran is open on cnn. It picks a starting code, renumbers in-range materials
    ''' after it, and advances the counter when the flag is set.
    ''' </summary>
    Private Sub m_updateMateriale()
        Dim sql As String
        Dim codLst As ULong
        If m_updateCoduriHasp Then
            codLst = m_codHasp
        Else
            sql = "SELECT MAX(codMaterial) FROM MaterialTehnologic WHERE codMaterial<" & m_codMinimUpdate
            codLst = getULongValue(utilDB.executeScalar(sql, cnn, tran), 0)
        End If
        ' In list mode the join to the link table repeats a material once per link row. DENSE_RANK
        ' gives those repeats the same Nr, so each material gets one code and the numbers stay
        ' consecutive. Materials without a link row keep their old codes.
        If m_UpdateLista Then
            sql = "UPDATE MaterialTehnologic SET codMaterial=" & codLst & "+ Sub.Nr " & vbCrLf & _
                  "   FROM (SELECT LR.codMaterial, DENSE_RANK() OVER(ORDER By LR.codMaterial ASC) AS Nr FROM MaterialTehnologic LR " & vbCrLf & _
                  "                 INNER JOIN Link_ListaResurse_Material AS LLM ON LR.codMaterial=LLM.codMaterial " & vbCrLf & _
                  "         WHERE LR.codMaterial>=" & m_codMinimUpdate & " AND LR.codMaterial<=" & m_codMaximUpdate & _
                  ") Sub " & vbCrLf & "INNER JOIN MaterialTehnologic L ON Sub.codMaterial=L.codMaterial "

        Else
            ' Outside list mode, every material in the range is renumbered.
            sql = "UPDATE MaterialTehnologic SET codMaterial=" & codLst & "+ Sub.Nr " & vbCrLf & _
                  "   FROM (SELECT LR.codMaterial, ROW_NUMBER() OVER(ORDER By LR.codMaterial ASC) AS Nr FROM MaterialTehnologic LR " & vbCrLf & _
                  "         WHERE LR.codMaterial>=" & m_codMinimUpdate & " AND LR.codMaterial<=" & m_codMaximUpdate & _
                  ") Sub " & vbCrLf & "INNER JOIN MaterialTehnologic L ON Sub.codMaterial=L.codMaterial "
        End If

        ' The affected-row count returned here drives how far the counter advances.
        Dim nrRand As Integer = utilDB.executeNonQuery(sql, cnn, tran)
        If m_updateCoduriHasp Then
            m_codHasp = getULongValue(CDec(m_codHasp) + CDec(nrRand) + CDec(1), 0)
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as m_updateMateriale, applied to Manopera and its link table
    ''' Link_ListaResurse_Manopera.
    ''' </summary>
    Private Sub m_updateManopera()
        Dim sql As String
        Dim codLst As ULong
        If m_updateCoduriHasp Then
            codLst = m_codHasp
        Else
            sql = "SELECT MAX(codManopera) FROM Manopera WHERE codManopera<" & m_codMinimUpdate
            codLst = getULongValue(utilDB.executeScalar(sql, cnn, tran), 0)
        End If
        ' In list mode only labour entries with a link row are renumbered, with DENSE_RANK
        ' collapsing repeated link rows into one number.
        If m_UpdateLista Then
            sql = "UPDATE Manopera SET codManopera=" & codLst & "+ Sub.Nr " & vbCrLf & _
            "   FROM (SELECT LR.codManopera, DENSE_RANK() OVER(ORDER By LR.codManopera ASC) AS Nr FROM Manopera LR " & vbCrLf & _
            "                 INNER JOIN Link_ListaResurse_Manopera AS LLM ON LR.codManopera=LLM.codManopera " & vbCrLf & _
            "         WHERE LR.codManopera>=" & m_codMinimUpdate & " AND LR.codManopera<=" & m_codMaximUpdate & _
            ") Sub " & vbCrLf & "INNER JOIN Manopera L ON Sub.codManopera=L.codManopera "
        Else
            sql = "UPDATE Manopera SET codManopera=" & codLst & "+ Sub.Nr " & vbCrLf & _
           "   FROM (SELECT LR.codManopera, ROW_NUMBER() OVER(ORDER By LR.codManopera ASC) AS Nr FROM Manopera LR " & vbCrLf & _
           "         WHERE LR.codManopera>=" & m_codMinimUpdate & " AND LR.codManopera<=" & m_codMaximUpdate & _
           ") Sub " & vbCrLf & "INNER JOIN Manopera L ON Sub.codManopera=L.codManopera "
        End If

        Dim nrRand As Integer = utilDB.executeNonQuery(sql, cnn, tran)
        If m_updateCoduriHasp Then
            m_codHasp = getULongValue(CDec(m_codHasp) + CDec(nrRand) + CDec(1), 0)
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as m_updateMateriale, applied to Utilaj and Link_ListaResurse_Utilaj.
    ''' </summary>
    Private Sub m_UpdateUtilaje()
        Dim sql As String
        Dim codLst As ULong
        If m_updateCoduriHasp Then
            codLst = m_codHasp
        Else
            sql = "SELECT MAX(codUtilaj) FROM Utilaj WHERE codUtilaj<" & m_codMinimUpdate
            codLst = getULongValue(utilDB.executeScalar(sql, cnn, tran), 0)
        End If

        ' In list mode, equipment without a link row keeps its old code.
        If m_UpdateLista Then
            sql = "UPDATE Utilaj SET codUtilaj=" & codLst & "+ Sub.Nr " & vbCrLf & _
            "   FROM (SELECT LR.codUtilaj, DENSE_RANK() OVER(ORDER By LR.codUtilaj ASC) AS Nr FROM Utilaj LR " & vbCrLf & _
            "                 INNER JOIN Link_ListaResurse_Utilaj AS LLM ON LR.codUtilaj=LLM.codUtilaj " & vbCrLf & _
            "         WHERE LR.codUtilaj>=" & m_codMinimUpdate & " AND LR.codUtilaj<=" & m_codMaximUpdate & _
            ") Sub " & vbCrLf & "INNER JOIN Utilaj L ON Sub.codUtilaj=L.codUtilaj "
        Else
            sql = "UPDATE Utilaj SET codUtilaj=" & codLst & "+ Sub.Nr " & vbCrLf & _
           "   FROM (SELECT LR.codUtilaj, ROW_NUMBER() OVER(ORDER By LR.codUtilaj ASC) AS Nr FROM Utilaj LR " & vbCrLf & _
           "         WHERE LR.codUtilaj>=" & m_codMinimUpdate & " AND LR.codUtilaj<=" & m_codMaximUpdate & _
           ") Sub " & vbCrLf & "INNER JOIN Utilaj L ON Sub.codUtilaj=L.codUtilaj "
        End If

        Dim nrRand As Integer = utilDB.executeNonQuery(sql, cnn, tran)
        If m_updateCoduriHasp Then
            m_codHasp = getULongValue(CDec(m_codHasp) + CDec(nrRand) + CDec(1), 0)
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as m_updateMateriale, applied to Transport and Link_ListaResurse_Transport. It
    ''' is the last helper that UpdateListe calls.
    ''' </summary>
    Private Sub m_updateTransport()
        Dim sql As String
        Dim codLst As ULong
        If m_updateCoduriHasp Then
            codLst = m_codHasp
        Else
            sql = "SELECT MAX(codTransport) FROM Transport WHERE codTransport<" & m_codMinimUpdate
            codLst = getULongValue(utilDB.executeScalar(sql, cnn, tran), 0)
        End If
        ' In list mode, only transport entries with a link row are renumbered.
        If m_UpdateLista Then
            sql = "UPDATE Transport SET codTransport=" & codLst & "+ Sub.Nr " & vbCrLf & _
                  "   FROM (SELECT LR.codTransport, DENSE_RANK() OVER(ORDER By LR.codTransport ASC) AS Nr FROM Transport LR " & vbCrLf & _
                  "                 INNER JOIN Link_ListaResurse_Transport AS LLM ON LR.codTransport=LLM.codTransport " & vbCrLf & _
                  "         WHERE LR.codTransport>=" & m_codMinimUpdate & " AND LR.codTransport<=" & m_codMaximUpdate & _
                  ") Sub " & vbCrLf & "INNER JOIN Transport L ON Sub.codTransport=L.codTransport "
        Else
            sql = "UPDATE Transport SET codTransport=" & codLst & "+ Sub.Nr " & vbCrLf & _
                  "   FROM (SELECT LR.codTransport, ROW_NUMBER() OVER(ORDER By LR.codTransport ASC) AS Nr FROM Transport LR " & vbCrLf & _
                  "         WHERE LR.codTransport>=" & m_codMinimUpdate & " AND LR.codTransport<=" & m_codMaximUpdate & _
                  ") Sub " & vbCrLf & "INNER JOIN Transport L ON Sub.codTransport=L.codTransport "
        End If

        Dim nrRand As Integer = utilDB.executeNonQuery(sql, cnn, tran)
        If m_updateCoduriHasp Then
            ' This final advance is what UpdateTransport or UpdateListe stores through setCodMAX
            ' after the commit.
            m_codHasp = getULongValue(CDec(m_codHasp) + CDec(nrRand) + CDec(1), 0)
        End If
    End Sub


End Class
