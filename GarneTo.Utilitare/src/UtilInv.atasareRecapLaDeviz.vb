' Attaches a recap template (Recapitulatii) to a deviz and derives its per-level index totals,
' deletes every row that belongs to a set of devize, and creates structure-tree nodes (partial
' reports, deconts and their fixed subfolders) together with their matching RaportPartial and
' Decont rows. Every method takes the caller's SqlConnection and SqlTransaction and runs all its
' reads and writes inside that transaction. atasareRecapLaDeviz works through the shared dsConf
' dataset: it fills it, edits it in memory, saves the Recapitulatie table, then builds the Indici
' rows on the server with one INSERT…SELECT. The node creators first call AddStructuraNoua and
' then copy columns from the new Structura row into the detail table, using a fresh code from
' clsGetCod.
Imports GarneTo.Utilitare.utilDB
Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.DataSourceComponents.DSDate
Imports System.Windows.Forms
Imports GarneTo.Utilitare.Info
Imports GarneTo.Utilitare.UtilExcel
Imports GarneTo.PMClase.Module_
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.mySystem
Imports GarneTo.Utilitare.Validare

Partial Public Class UtilInv

    ''' <summary>
    ''' Replaces the recap of deviz codDeviz with template codrecap. In memory it drops the deviz's
    ''' Recapitulatie and Indici rows, adds one recap row, and copies the template's indices into
    ''' Indici. It uses those indices only to compute the level totals on the recap row. Only
    ''' Recapitulatie (and Recapitulatii) are written back through adapters; the Indici rows in the
    ''' database come from the INSERT…SELECT at the end.
    ''' </summary>
    Public Shared Sub atasareRecapLaDeviz(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal codDeviz As Long, ByVal codrecap As Long)

        Dim taIndici As dsConfigurareTableAdapters.IndiciTableAdapter = New dsConfigurareTableAdapters.IndiciTableAdapter
        Dim JOIN_IndiciRecapitulatii_L_R_IRTableAdapter As dsConfigurareTableAdapters.JOIN_IndiciRecapitulatii_L_R_IRTableAdapter
        Dim RecapitulatieTableAdapter As dsConfigurareTableAdapters.RecapitulatieTableAdapter = New dsConfigurareTableAdapters.RecapitulatieTableAdapter
        Dim RecapitulatiiTableAdapter As dsConfigurareTableAdapters.RecapitulatiiTableAdapter = New dsConfigurareTableAdapters.RecapitulatiiTableAdapter
        JOIN_IndiciRecapitulatii_L_R_IRTableAdapter = New dsConfigurareTableAdapters.JOIN_IndiciRecapitulatii_L_R_IRTableAdapter

        ' Each adapter is bound to the caller's transaction before Fill, so the reads see
        ' uncommitted work from the same transaction.
        SetTransaction(taIndici, tran)
        taIndici.Fill(dsConf.Indici)
        SetTransaction(RecapitulatiiTableAdapter, tran)
        RecapitulatiiTableAdapter.Fill(dsConf.Recapitulatii)

        SetTransaction(JOIN_IndiciRecapitulatii_L_R_IRTableAdapter, tran)
        JOIN_IndiciRecapitulatii_L_R_IRTableAdapter.Fill(dsConf.JOIN_IndiciRecapitulatii_L_R_IR)
        SetTransaction(RecapitulatieTableAdapter, tran)
        RecapitulatieTableAdapter.Fill(dsConf.Recapitulatie)

        Dim cmdInsertIndici As String

        Dim drDevizAtasare As dsConfigurare.RecapitulatieRow
        Dim dr As dsConfigurare.IndiciRow
        Dim drRecap As dsConfigurare.RecapitulatiiRow
        Dim drLink As dsConfigurare.JOIN_IndiciRecapitulatii_L_R_IRRow
        Dim drNou As dsConfigurare.IndiciRow
        ' Marks every existing recap and index row of this deviz as deleted, so a deviz ends up
        ' with only the recap attached here.
        For Each drDevizAtasare In dsConf.Recapitulatie.Select("codDeviz = " & codDeviz)
            drDevizAtasare.Delete()
        Next
        For Each dr In dsConf.Indici.Select("codDeviz = " & codDeviz)
            dr.Delete()
        Next
        ' The recap is stored with its code negated: template 7 gives a Recapitulatie row with
        ' codRecapitulatie -7. The remaining 24 arguments start at zero, and the level totals
        ' below overwrite some of them.
        For Each drRecap In dsConf.Recapitulatii.Select("CodRecapitulatie = " & codrecap)
            dsConf.Recapitulatie.AddRecapitulatieRow(codDeviz, -drRecap.CodRecapitulatie, drRecap.Denumire, 0, _
                                                     0, 0, 0, 0, 0, _
                                                  0, 0, 0, 0, 0, _
                                                  0, 0, 0, 0, 0, _
                                                  0, 0, 0, 0, 0, _
                                                  0, 0, 0)
        Next

        ' Walks the template's index links and mirrors each one into Indici under the negated
        ' recap code, so the sums below can filter by codRecapitulatie = -codrecap.
        For Each drLink In dsConf.JOIN_IndiciRecapitulatii_L_R_IR.Select("codRecapitulatie = " & codrecap)
            ' The lookup is on the key (codDeviz, codIndice, codRecapitulatie), so a matching row
            ' is refreshed in place rather than added twice.
            drNou = dsConf.Indici.FindBycodDevizcodIndicecodRecapitulatie(codDeviz, _
                                                                          drLink.CodIndice, -drLink.CodRecapitulatie)
            If IsNothing(drNou) Then
                dsConf.Indici.AddIndiciRow(drLink.AplicatGreutateMaterial, _
                                           drLink.AplicatManopera, _
                                           drLink.AplicatMaterial, _
                                           drLink.AplicatOreManopera, _
                                           drLink.AplicatTransport, _
                                           drLink.AplicatUtilaj, _
                                           codDeviz, _
                                           drLink.CodIndice, -drLink.CodRecapitulatie, _
                                           drLink.Denumire, CLng(drLink.Nivel), _
                                           getPozitieStringRecap(drLink.Pozitie), drLink.TipValoare, _
                                           drLink.Valoare)
            Else
                drNou.AplicatGreutateMaterial = drLink.AplicatGreutateMaterial
                drNou.AplicatManopera = drLink.AplicatManopera
                drNou.AplicatMaterial = drLink.AplicatMaterial
                drNou.AplicatOreManopera = drLink.AplicatOreManopera
                drNou.AplicatTransport = drLink.AplicatTransport
                drNou.AplicatUtilaj = drLink.AplicatUtilaj
                drNou.Denumire = drLink.Denumire
                drNou.Nivel = CLng(drLink.Nivel)
                drNou.Pozitie = getPozitieStringRecap(drLink.Pozitie)
                drNou.TipValoare = drLink.TipValoare
                drNou.Valoare = drLink.Valoare
            End If
        Next

        'calculeaza cumulatele pe nivel
        Dim nivelMaxim As Long
        Dim nivelMaximObj As Object

        Dim sumaObj As Object
        Dim val As Decimal

        Dim nivelCurent As Long

        ' Only the row added above is present for this deviz, because the earlier ones were marked
        ' deleted, so the totals are written onto the new recap.
        For Each drDevizAtasareTotal As dsConfigurare.RecapitulatieRow In dsConf.Recapitulatie.Select("codDeviz=" & codDeviz)

            ' MAX over no rows (a template with no indices) yields a non-numeric value, and the
            ' level range then collapses to level 0 only.
            nivelMaximObj = dsConf.Indici.Compute("MAX(Nivel)", "codDeviz = " & codDeviz)
            If isLong(nivelMaximObj.ToString) = RaspunsNumeric.Ok Then
                nivelMaxim = CLng(nivelMaximObj)
            Else
                nivelMaxim = 0
            End If
            sumaObj = Nothing
            val = Nothing
            ' For each level from 0 to nivelMaxim, six sums are written, one per Aplicat flag,
            ' into columns named like TotalIndiciMaterial_2. For example, nivelMaxim 2 fills 18
            ' columns, and each of those columns must exist on Recapitulatie.
            For nivelCurent = 0 To nivelMaxim
                sumaObj = Nothing
                val = Nothing
                ' Sums Valoare over the indices of this deviz, this recap (negated code) and this
                ' level that have the material flag set. The next five blocks repeat this for the
                ' other flags.
                sumaObj = dsConf.Indici.Compute("SUM(Valoare)", "codDeviz = " & codDeviz & " AND codRecapitulatie = " & _
                                            -codrecap & " AND Nivel = " & nivelCurent & " AND AplicatMaterial = 1")
                If Not sumaObj Is Nothing Then
                    val = getDecimalValue(sumaObj)
                End If
                drDevizAtasareTotal.Item("TotalIndiciMaterial_" & nivelCurent) = val

                sumaObj = Nothing
                val = Nothing
                sumaObj = dsConf.Indici.Compute("SUM(Valoare)", "codDeviz = " & codDeviz & " AND codRecapitulatie = " & _
                                            -codrecap & " AND Nivel = " & nivelCurent & " AND AplicatManopera = 1")
                If Not sumaObj Is Nothing Then
                    val = getDecimalValue(sumaObj)
                End If
                drDevizAtasareTotal.Item("TotalIndiciManopera_" & nivelCurent) = val

                sumaObj = Nothing
                val = Nothing
                sumaObj = dsConf.Indici.Compute("SUM(Valoare)", "codDeviz = " & codDeviz & " AND codRecapitulatie = " & _
                                            -codrecap & " AND Nivel = " & nivelCurent & " AND AplicatUtilaj = 1")
                If Not sumaObj Is Nothing Then
                    val = getDecimalValue(sumaObj)
                End If
                drDevizAtasareTotal.Item("TotalIndiciUtilaj_" & nivelCurent) = val

                sumaObj = Nothing
                val = Nothing
                sumaObj = dsConf.Indici.Compute("SUM(Valoare)", "codDeviz = " & codDeviz & " AND codRecapitulatie = " & _
                                            -codrecap & " AND Nivel = " & nivelCurent & " AND AplicatTransport = 1")
                If Not sumaObj Is Nothing Then
                    val = getDecimalValue(sumaObj)
                End If
                drDevizAtasareTotal.Item("TotalIndiciTransport_" & nivelCurent) = val

                sumaObj = Nothing
                val = Nothing
                sumaObj = dsConf.Indici.Compute("SUM(Valoare)", "codDeviz = " & codDeviz & " AND codRecapitulatie = " & _
                                            -codrecap & " AND Nivel = " & nivelCurent & " AND AplicatGreutateMaterial = 1")
                If Not sumaObj Is Nothing Then
                    val = getDecimalValue(sumaObj)
                End If
                drDevizAtasareTotal.Item("TotalIndiciGreutateMaterial_" & nivelCurent) = val

                sumaObj = Nothing
                val = Nothing
                sumaObj = dsConf.Indici.Compute("SUM(Valoare)", "codDeviz = " & codDeviz & " AND codRecapitulatie = " & _
                                            -codrecap & " AND Nivel = " & nivelCurent & " AND AplicatOreManopera = 1")
                If Not sumaObj Is Nothing Then
                    val = getDecimalValue(sumaObj)
                End If
                drDevizAtasareTotal.Item("TotalIndiciOreManopera_" & nivelCurent) = val
            Next

        Next

        ' Recapitulatie is saved first. This deletes the old recap rows and inserts the new one,
        ' so the SQL below can find the new recap without indices.
        SetTransaction(RecapitulatieTableAdapter, tran)
        RecapitulatieTableAdapter.Update(dsConf.Recapitulatie)
        dsConf.Recapitulatie.AcceptChanges()
        SetTransaction(RecapitulatiiTableAdapter, tran)
        RecapitulatiiTableAdapter.Update(dsConf.Recapitulatii)
        dsConf.Recapitulatii.AcceptChanges()

        ' No Update is issued for Indici. The in-memory index edits are only used for the totals,
        ' and the database rows are produced by the statement below.
        SetTransaction(taIndici, tran)

        ' For every Recapitulatie row that has no Indici row (matched on codDeviz and
        ' codRecapitulatie), it un-negates the code to find the template, then inserts one index
        ' per template link. Each digit 1–6 found in IndiciRecapitulatii.aplicat sets one Aplicat
        ' flag, so "135" sets Material, Utilaj and GreutateMaterial. Pozitie 205 becomes Nivel 2
        ' and text "2. 5".
        cmdInsertIndici = _
            "INSERT INTO Indici" & vbCrLf & _
            "                      (AplicatMaterial, " & vbCrLf & _
            "				AplicatManopera, " & vbCrLf & _
            "				AplicatUtilaj, " & vbCrLf & _
            "				AplicatTransport, " & vbCrLf & _
            "				AplicatGreutateMaterial, " & vbCrLf & _
            "				AplicatOreManopera, " & vbCrLf & _
            "				codDeviz, " & vbCrLf & _
            "				codIndice, " & vbCrLf & _
            "				codRecapitulatie, " & vbCrLf & _
            "				Denumire, " & vbCrLf & _
            "               Pozitie, " & vbCrLf & _
            "				Nivel, " & vbCrLf & _
            "				TipValoare, " & vbCrLf & _
            "				Valoare)" & vbCrLf & _
            "SELECT     CASE WHEN IndiciRecapitulatii.aplicat LIKE '%1%' THEN 1 ELSE 0 END AS AplicatMaterial, " & vbCrLf & _
            "                      CASE WHEN IndiciRecapitulatii.aplicat LIKE '%2%' THEN 1 ELSE 0 END AS AplicatManopera, " & vbCrLf & _
            "                      CASE WHEN IndiciRecapitulatii.aplicat LIKE '%3%' THEN 1 ELSE 0 END AS AplicatUtilaj, " & vbCrLf & _
            "                      CASE WHEN IndiciRecapitulatii.aplicat LIKE '%4%' THEN 1 ELSE 0 END AS AplicatTransport, " & vbCrLf & _
            "                      CASE WHEN IndiciRecapitulatii.aplicat LIKE '%5%' THEN 1 ELSE 0 END AS AplicatGreutateMaterial, " & vbCrLf & _
            "                      CASE WHEN IndiciRecapitulatii.aplicat LIKE '%6%' THEN 1 ELSE 0 END AS AplicatOreManopera, " & vbCrLf & _
            "				RecapAtasGoale.codDeviz, " & vbCrLf & _
            "                      	Link_Recapitulatii_IndiciRecapitulatii.CodIndice, " & vbCrLf & _
            "				- Link_Recapitulatii_IndiciRecapitulatii.CodRecapitulatie AS codRecapitulatie, " & vbCrLf & _
            "				IndiciRecapitulatii.Denumire, " & vbCrLf & _
            "                      CAST(FLOOR(Link_Recapitulatii_IndiciRecapitulatii.Pozitie / 100) AS VARCHAR(2)) " & vbCrLf & _
            "					+ '. ' " & vbCrLf & _
            "					+ CAST(Link_Recapitulatii_IndiciRecapitulatii.Pozitie % 100 AS VARCHAR(3)) AS Pozitie, " & vbCrLf & _
            "				FLOOR(Link_Recapitulatii_IndiciRecapitulatii.Pozitie / 100) AS Nivel, " & vbCrLf & _
            "				Link_Recapitulatii_IndiciRecapitulatii.TipValoare, " & vbCrLf & _
            "                      	Link_Recapitulatii_IndiciRecapitulatii.Valoare" & vbCrLf & _
            "FROM         (SELECT     Recapitulatie.codDeviz, - Recapitulatie.codRecapitulatie AS codRecapitulatie" & vbCrLf & _
            "                       FROM          Recapitulatie LEFT OUTER JOIN" & vbCrLf & _
            "                                              Indici AS Indici_1 ON Recapitulatie.codRecapitulatie = Indici_1.codRecapitulatie AND Recapitulatie.codDeviz = Indici_1.codDeviz" & vbCrLf & _
            "                       WHERE      (Indici_1.codIndice IS NULL)) " & vbCrLf & _
            "		AS RecapAtasGoale INNER JOIN" & vbCrLf & _
            "                      Recapitulatii ON RecapAtasGoale.codRecapitulatie = Recapitulatii.CodRecapitulatie INNER JOIN" & vbCrLf & _
            "                      Link_Recapitulatii_IndiciRecapitulatii ON Recapitulatii.CodRecapitulatie = Link_Recapitulatii_IndiciRecapitulatii.CodRecapitulatie INNER JOIN" & vbCrLf & _
            "                      IndiciRecapitulatii ON Link_Recapitulatii_IndiciRecapitulatii.CodIndice = IndiciRecapitulatii.CodIndice"
        utilDB.executeNonQuery(cmdInsertIndici, cnn, tran)
        ' Marks the in-memory Indici deletions and additions as committed, so a later Update on
        ' dsConf.Indici does not replay them against the rows just inserted.
        dsConf.Indici.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Deletes the rows of every listed deviz code from eight tables, inside the caller's
    ''' transaction. Codes arrive as comma-separated text.
    ''' </summary>
    Public Shared Sub stergereFisiereDeviz(ByVal coduriDeviz As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim lst As New List(Of String)
        lst.Add("Indici")
        lst.Add("Recapitulatie")
        lst.Add("Link_GrupResursa_Resursa")
        lst.Add("Link_Deviz_GrupResursa")
        lst.Add("GrupResursaParinti")
        lst.Add("GrupResursa")
        lst.Add("Resursa")
        lst.Add("Deviz")

        ' Keeps only the items that parse as Long and rewrites each one from the parsed number, so
        ' " 12, abc,5" becomes "12, 5". A null or fully invalid input returns without running any
        ' statement.
        Dim coduriValide As New List(Of String)
        If Not coduriDeviz Is Nothing Then
            For Each codText As String In coduriDeviz.Split(","c)
                Dim codValid As Long
                If Long.TryParse(codText.Trim, codValid) Then
                    coduriValide.Add(codValid.ToString)
                End If
            Next
        End If
        If coduriValide.Count = 0 Then
            Exit Sub
        End If
        coduriDeviz = String.Join(", ", coduriValide)

        Dim cmdStr As String
        ' Tables are emptied in list order, so the rows that refer to a deviz are removed before
        ' the Deviz rows themselves.
        For Each table As String In lst
            cmdStr = "DELETE FROM " & table & " WHERE codDeviz IN(" & coduriDeviz & ")"
            utilDB.executeNonQuery(cmdStr, cnn, tran)
        Next

    End Sub

    ''' <summary>
    ''' Creates a RaportPartial node under dr.codNod, named after dr, and then a RaportPartial row
    ''' linked to it. It returns the new Structura code, not the RaportPartial code.
    ''' </summary>
    Public Shared Function addRaportPartialNou(ByVal dr As TreeViewSourceRow, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Long
        ' se introduce o structura noua: raport partial cu deviz
        Dim codNou As Long = AddStructuraNoua(dr.codNod, _
                                          enum_NivelStructuri.RaportPartial, _
                                          dr.Denumire, False, cnn, tran)
        'se acumuleaza in obiectul clsGetCod pentru a comunica cu atomic lock
        Dim gc As clsGetCod
        Dim da As SqlClient.SqlDataAdapter
        Dim taRaportPartial As DataTable
        ' The filled table is used only for its column list: the Structura columns decide which
        ' values get copied.
        Dim cmdStr As String = "SELECT * FROM Structura WHERE codStructura=" & codNou.ToString
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(cmdStr, cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        da = New SqlClient.SqlDataAdapter(cmd)
        taRaportPartial = New DataTable
        da.Fill(taRaportPartial)
        ' Takes a new codRaportPartial from clsGetCod, bounded to 1..100000000, inside the same
        ' transaction.
        gc = New clsGetCod("RaportPartial", "codRaportPartial", cnn, tran)
        gc.ValoareMinima = 1
        gc.ValoareMaxima = 100000000
        Dim codRaportPartial As Long = gc.getCodMax()
        Dim col, val As String
        col = "codRaportPartial"
        val = codRaportPartial.ToString
        ' Structura's codStructura and Denumire, matched case-insensitively, are added to both the
        ' column list and the select list, so the INSERT copies them by name from the new
        ' Structura row.
        For Each dc As DataColumn In taRaportPartial.Columns
            Select Case dc.ColumnName.ToLower
                Case "codstructura", "denumire"
                    col = col & ", " & dc.ColumnName
                    val = val & ", " & dc.ColumnName
            End Select
        Next
        cmdStr = "INSERT INTO RaportPartial (" & col & ")" & vbCrLf & _
                 "   SELECT " & val & vbCrLf & _
                 "   FROM Structura" & vbCrLf & _
                 "   WHERE codStructura=" & codNou.ToString
        utilDB.executeNonQuery(cmdStr, cnn, tran)

        Return codNou

    End Function    ' addRaportPartialNou

    ''' <summary>
    ''' Creates a decont node under codParinte with its fixed subfolders and a matching Decont row,
    ''' and returns the new Structura code. The node's date is one day after the latest date among
    ''' its siblings, but never earlier than today.
    ''' </summary>
    Public Shared Function addDecontNou(ByVal codParinte As Long, _
                                        ByRef cnn As SqlClient.SqlConnection, _
                                        ByRef tran As SqlClient.SqlTransaction, _
                                        ByVal cuCodUnic As Boolean, _
                                        ByVal versiuneDecont As Long _
                                       ) As Long
        Dim codNou As Long
        'se adauga o structura noua: decont
        Dim cmdStr As String = "SELECT MAX(Data) " & _
                               "FROM Structura " & _
                               "WHERE codParinte=" & getLongValue(codParinte) & " AND codStructura <>" & codNou
        ' With no sibling dates, the default is yesterday, so the +1 below gives today. If the
        ' latest sibling is 5 days ahead, the result is 6 days ahead. If it lies 10 days back, the
        ' result of 9 days back is raised to today.
        Dim dataMaximaObj As Object = utilDB.executeScalar(cmdStr, cnn, tran)
        Dim dataCurenta As Date = getDateValue(dataMaximaObj, Today.AddDays(-1))
        dataCurenta = dataCurenta.AddDays(1)
        If dataCurenta < Today Then
            dataCurenta = Today
        End If
        Dim denumireNoua As String = "Decont " & getDataFormatataPentruDenumire(dataCurenta)

        cmdStr = "SELECT Nivel FROM Structura WHERE codStructura=" & codParinte
        Dim NivelParinte As Long = Optim.getLongValue(utilDB.executeScalar(cmdStr, cnn, tran))
        ' The parent's level picks the node kind: an internal trip parent gets a DecontEchipament
        ' node, and a Deviz parent gets a DecontDeviz node. Only these two levels create a node
        ' here.
        Select Case NivelParinte
            Case enum_NivelStructuri.DeplasareInterna
                codNou = AddStructuraNoua(getLongValue(codParinte), enum_NivelStructuri.DecontEchipament, _
                                          denumireNoua, False, cnn, tran, , cuCodUnic, dataCurenta)
                AddStructuriSubFoldereDecontEchipament(codNou, cnn, tran, cuCodUnic)
            Case enum_NivelStructuri.Deviz
                codNou = AddStructuraNoua(getLongValue(codParinte), enum_NivelStructuri.DecontDeviz, _
                                          denumireNoua, False, cnn, tran, , cuCodUnic, dataCurenta)
                AddStructuriSubFoldereDecontDeviz(codNou, cnn, tran, cuCodUnic)
        End Select

        ' Writes the computed date onto the new Structura row, because the Decont INSERT below
        ' copies Data from Structura.
        cmdStr = "UPDATE Structura SET Data=" & utilDB.formatareTip(dataCurenta, GetType(Date), True) & " " & _
                  "WHERE codStructura=" & codNou
        utilDB.executeNonQuery(cmdStr, cnn, tran)

        'se acumuleaza in obiectul clsGetCod pentru a comunica cu atomic lock
        Dim taDecont As DataTable
        Dim gc As clsGetCod
        Dim da As SqlClient.SqlDataAdapter
        ' This query returns no rows. It is run so the DataTable gets the Decont columns, which
        ' decide what the INSERT fills.
        cmdStr = "SELECT * FROM Decont WHERE codStructura=" & codNou.ToString
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(cmdStr, cnn, tran)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        da = New SqlClient.SqlDataAdapter(cmd)
        taDecont = New DataTable
        da.Fill(taDecont)
        gc = New clsGetCod("Decont", "codDecont", cnn, tran)
        gc.ValoareMinima = 1
        gc.ValoareMaxima = 99999999
        Dim codDecont As Long = gc.getCodMax()
        Dim col, val As String
        ' codDecont comes from clsGetCod (1..99999999) and TipDecont is always 3. VersiuneDecont
        ' takes the parameter, but only when the Decont table has that column.
        col = "codDecont, TipDecont"
        val = codDecont.ToString & ", 3"
        For Each dc As DataColumn In taDecont.Columns
            Select Case dc.ColumnName.ToLower
                Case "versiunedecont"
                    col = col & ", " & dc.ColumnName
                    val = val & ", " & versiuneDecont
                ' These columns are copied by name from the new Structura row, so they must exist
                ' in both Decont and Structura.
                Case "codstructura", "denumire", "data"
                    col = col & ", " & dc.ColumnName
                    val = val & ", " & dc.ColumnName
            End Select
        Next
        cmdStr = "INSERT INTO Decont (" & col & " )" & vbCrLf & _
                 "   SELECT " & val & vbCrLf & _
                 "   FROM Structura" & vbCrLf & _
                 "   WHERE codStructura=" & codNou.ToString
        utilDB.executeNonQuery(cmdStr, cnn, tran)

        Return codNou

    End Function    ' addDecontNou

    ''' <summary>
    ''' Builds the bracketed date suffix used in names as day.month.year, with zero padding. Day 3
    ''' and month 7 give "03" and "07", and the year is padded to four digits.
    ''' </summary>
    Public Shared Function getDataFormatataPentruDenumire(ByVal Data As Date) As String
        getDataFormatataPentruDenumire = "[" & Format(Data.Day, "00") & "." & Format(Data.Month, "00") & "." & _
                                         Format(Data.Year, "0000") & "]"
    End Function

    ''' <summary>
    ''' Adds one child node for each enum value from DecontDeviz_Realizare_lucrari_contractate
    ''' through DecontDeviz_Rest_de_Realizat. The values must be consecutive and each one named,
    ''' because the names are built from the enum text.
    ''' </summary>
    Private Shared Sub AddStructuriSubFoldereDecontDeviz(ByVal codNod As Long, ByRef cnn As SqlClient.SqlConnection, _
                                                         ByRef tran As SqlClient.SqlTransaction, ByVal cuCodUnic As Boolean)
        Dim nivelStructura As Long = enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate
        Do
            Dim denumireSubFolder As String = CType(nivelStructura, enum_NivelStructuri).ToString
            ' Strips the "DecontDeviz_" prefix and turns underscores into spaces, so
            ' DecontDeviz_Rest_de_Realizat is named "Rest de Realizat".
            denumireSubFolder = denumireSubFolder.Substring(enum_NivelStructuri.DecontDeviz.ToString.Length + 1) _
                                                 .Replace("_", " ")
            AddStructuraNoua(codNod, nivelStructura, _
                             denumireSubFolder, False, cnn, tran, 4, cuCodUnic)
            nivelStructura = nivelStructura + 1
        Loop Until nivelStructura > enum_NivelStructuri.DecontDeviz_Rest_de_Realizat
    End Sub

    ''' <summary>
    ''' Same walk as the deviz version, over the DecontEchipament range, with the
    ''' "DecontEchipament_" prefix stripped from each name.
    ''' </summary>
    Private Shared Sub AddStructuriSubFoldereDecontEchipament(ByVal codNod As Long, ByRef cnn As SqlClient.SqlConnection, _
                                                             ByRef tran As SqlClient.SqlTransaction, ByVal cuCodUnic As Boolean)
        Dim nivelStructura As Long = enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate
        Do
            Dim denumireSubFolder As String = CType(nivelStructura, enum_NivelStructuri).ToString
            denumireSubFolder = denumireSubFolder.Substring(enum_NivelStructuri.DecontEchipament.ToString.Length + 1) _
                                                 .Replace("_", " ")
            AddStructuraNoua(codNod, nivelStructura, _
                             denumireSubFolder, False, cnn, tran, 4, cuCodUnic)
            nivelStructura = nivelStructura + 1
        Loop Until nivelStructura > enum_NivelStructuri.DecontEchipament_Rest_de_Realizat
    End Sub

    ''' <summary>
    ''' Builds two branches under codNod, "Defalcat" and "Cumulat", each with its own consecutive
    ''' range of subfolder levels. Every node created here is dated DataSituatiePlata.
    ''' </summary>
    Public Shared Sub AddStructuriSubFoldereSituatiePlata(ByVal codNod As Long, ByRef cnn As SqlClient.SqlConnection, _
                                                             ByRef tran As SqlClient.SqlTransaction, ByVal cuCodUnic As Boolean, _
                                                             ByVal DataSituatiePlata As Date)
        Dim codNodDefalcat As Long = _
            AddStructuraNoua(codNod, enum_NivelStructuri.DecontInvestitie_SubFolder_Defalcat, _
                             "Defalcat", False, cnn, tran, 4, cuCodUnic, DataSituatiePlata)
        ' The Do…Loop Until runs its body before testing, so at least the first level is created
        ' even if the range is empty.
        Dim nivelStructura As Long = enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Defalcat
        Do
            Dim denumireSubFolder As String = getDenumireSubFolder_SubFolder_SituatiePlata(nivelStructura)
            AddStructuraNoua(codNodDefalcat, nivelStructura, _
                             denumireSubFolder, False, cnn, tran, 4, cuCodUnic, DataSituatiePlata)
            nivelStructura = nivelStructura + 1
        Loop Until nivelStructura > enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Defalcat

        Dim codNodCumulat As Long = _
            AddStructuraNoua(codNod, enum_NivelStructuri.DecontInvestitie_SubFolder_Cumulat, _
                             "Cumulat", False, cnn, tran, 4, cuCodUnic, DataSituatiePlata)
        ' The second branch reuses the counter from a new starting value. Its names come from the
        ' same helper, so they keep the "Cumulat" suffix.
        nivelStructura = enum_NivelStructuri.DecontInvestitie_Realizare_lucrari_contractate_Cumulat
        Do
            Dim denumireSubFolder As String = getDenumireSubFolder_SubFolder_SituatiePlata(nivelStructura)
            AddStructuraNoua(codNodCumulat, nivelStructura, _
                             denumireSubFolder, False, cnn, tran, 4, cuCodUnic, DataSituatiePlata)
            nivelStructura = nivelStructura + 1
        Loop Until nivelStructura > enum_NivelStructuri.DecontInvestitie_Rest_de_Realizat_Cumulat
    End Sub

    ''' <summary>
    ''' Removes the "DecontInvestitie_" prefix and turns underscores into spaces, so
    ''' DecontInvestitie_Rest_de_Realizat_Cumulat becomes "Rest de Realizat Cumulat". A value with
    ''' no enum name, or a shorter name, would make Substring throw.
    ''' </summary>
    Public Shared Function getDenumireSubFolder_SubFolder_SituatiePlata(ByVal nivelActual As enum_NivelStructuri) As String
        Dim denumireSubFolder As String = CType(nivelActual, enum_NivelStructuri).ToString
        denumireSubFolder = denumireSubFolder.Substring(enum_NivelStructuri.DecontInvestitie.ToString.Length + 1) _
                                             .Replace("_", " ")
        Return denumireSubFolder
    End Function

End Class   ' UtilInv
