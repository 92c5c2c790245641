' Loads the report options of one structure (_codStructura) into DsRapoarte1 and DsUpdate1, merges
' default rows, copies option values between structures and builds the flattened table behind the
' dgvPrototip grid. setupAdaptere has to run before fillAll, because it gives each adapter its
' SELECT. The tables that fillAll fills are then read by importRanduriDefault, fillOptiuniPrototip
' and the load and save methods. Most queries keep only files that are visible for the structure's
' TipColectie and have a .rpt or .xls extension, so the in-memory Link_OptiuniRaportare_Structura
' rows cover that file set. _dtOptiuniPrototip is built once per form, and buildGridPrototip binds
' its DefaultView to the grid.
Imports System.Data.OleDb
Imports GarneTo.Utilitare
Imports ClipboardValues
Imports GarneTo.FormatareControale
Imports PMClase

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Gives each adapter its SELECT command, with a new connection for each one. No connection is
    ''' opened here: Fill opens and closes it. The structure-dependent queries embed the value of
    ''' _codStructura as it stands when this runs, so a later change to that field needs this method
    ''' to run again.
    ''' </summary>
    Private Sub setupAdaptere()
        Dim selectString As String

        ' All option definitions, ordered by Pozitie.
        selectString = "SELECT     codOptiune, Pozitie, Denumire, Optiune, Descriere, tip" & vbCrLf & _
                        "FROM         OptiuniRap" & vbCrLf & _
                        "ORDER BY Pozitie"

        adpOptiuni.SelectCommand = New SqlClient.SqlCommand(selectString, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        ' The files reportable for the current structure: visible for its TipColectie and ending
        ' in .rpt or .xls. The GROUP BY on codFisier collapses duplicates from the joins, and
        ' Pozitie is grouped so that it can drive the ORDER BY.
        selectString = "SELECT     Fisier.codFisier, " & vbCrLf & _
                        vbTab & vbTab & "Fisier.Denumire" & vbCrLf & _
                        "FROM         FisierVizivbilitate INNER JOIN" & vbCrLf & _
                        "                      Fisier ON FisierVizivbilitate.codFisier = Fisier.codFisier INNER JOIN" & vbCrLf & _
                        "                      Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie" & vbCrLf & _
                        "WHERE     (Structura.codStructura = " & _codStructura & ") AND " & vbCrLf & _
                        vbTab & vbTab & "(FisierVizivbilitate.Vizibil = 'True') AND " & vbCrLf & _
                        vbTab & vbTab & "(Fisier.Extensie IN ('.rpt','.xls'))" & vbCrLf & _
                        "GROUP BY Fisier.codFisier, " & vbCrLf & _
                        vbTab & vbTab & "Fisier.Denumire, Fisier.Pozitie" & vbCrLf & _
                        "ORDER BY Fisier.Pozitie"


        adpFisier.SelectCommand = New SqlClient.SqlCommand(selectString, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))


        ' The distinct (file, option) template pairs, limited to the same visible file set as the
        ' file query.
        selectString = "SELECT     SablonOptiuniRaportare.codFisier, SablonOptiuniRaportare.codOptiune" & vbCrLf & _
                        "FROM         FisierVizivbilitate INNER JOIN" & vbCrLf & _
                        "                      Fisier ON FisierVizivbilitate.codFisier = Fisier.codFisier INNER JOIN" & vbCrLf & _
                        "                      Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie INNER JOIN" & vbCrLf & _
                        "                      SablonOptiuniRaportare ON Fisier.codFisier = SablonOptiuniRaportare.codFisier" & vbCrLf & _
                        "WHERE     (Structura.codStructura = " & _codStructura & ") AND (FisierVizivbilitate.Vizibil = 'True') AND (Fisier.Extensie IN ('.rpt','.xls'))" & vbCrLf & _
                        "GROUP BY SablonOptiuniRaportare.codFisier, SablonOptiuniRaportare.codOptiune"

        adpSablonOptiuni.SelectCommand = New SqlClient.SqlCommand(selectString, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        ' Stored option values of the current structure for the visible files. Pozitie is left out
        ' of the GROUP BY and taken as MAX, so each (file, option, structure, value) gives one
        ' row. If two rows differ only in Pozitie, for example 3 and 5, a single row with Pozitie
        ' 5 remains.
        selectString = "SELECT     Link_OptiuniRaportare_Structura.codFisier, Link_OptiuniRaportare_Structura.codOptiune, Link_OptiuniRaportare_Structura.codStructura, " & vbCrLf & _
                      "                      Link_OptiuniRaportare_Structura.Valoare, MAX(Link_OptiuniRaportare_Structura.Pozitie) As Pozitie" & vbCrLf & _
                       "FROM         FisierVizivbilitate INNER JOIN" & vbCrLf & _
                       "                      Fisier ON FisierVizivbilitate.codFisier = Fisier.codFisier INNER JOIN" & vbCrLf & _
                       "                      Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie INNER JOIN" & vbCrLf & _
                       "                      Link_OptiuniRaportare_Structura ON Fisier.codFisier = Link_OptiuniRaportare_Structura.codFisier AND " & vbCrLf & _
                       "                      Structura.codStructura = Link_OptiuniRaportare_Structura.codStructura" & vbCrLf & _
                       "WHERE     (Structura.codStructura = " & _codStructura & ") AND (FisierVizivbilitate.Vizibil = 'True') AND (Fisier.Extensie IN ('.rpt','.xls'))" & vbCrLf & _
                       "GROUP BY Link_OptiuniRaportare_Structura.codFisier, Link_OptiuniRaportare_Structura.codOptiune, Link_OptiuniRaportare_Structura.codStructura, " & vbCrLf & _
                      "                      Link_OptiuniRaportare_Structura.Valoare"

        adpOptiuniStructura.SelectCommand = New SqlClient.SqlCommand(selectString, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))


        ' Allowed values per option, ordered so that each option's list comes out in Pozitie
        ' order.
        selectString = "SELECT     codOptiune, Pozitie, Valoare" & vbCrLf & _
                        "FROM         ValoriPosibile" & vbCrLf & _
                        "ORDER BY codOptiune, Pozitie"
        adpValoriPosibile.SelectCommand = New SqlClient.SqlCommand(selectString, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        ' Template dependencies, joined to OptiuniRap so that each row also carries the dependent
        ' option's tip as TipOptiune. fillOptiuniPrototip reads it as TipOptiuneRelationat.
        selectString = " SELECT D.codFisier,D.codOptiune,D.codFisierParinte,D.codOptiuneParinte,D.TipDependenta, O.tip As TipOptiune " & _
                     " FROM DependenteSablonOptiuniRaportare D INNER JOIN OptiuniRap O ON D.codOptiune=O.codOptiune"
        adpDependenteSablonOptiuniRaportare.SelectCommand = New SqlClient.SqlCommand(selectString, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

    End Sub

    ''' <summary>
    ''' Fills the tables in a fixed set of calls, each adapter using its own connection. The
    ''' dependency rows go into DsUpdate1 rather than DsRapoarte1.
    ''' </summary>
    Private Sub fillAll()
        adpOptiuni.Fill(DsRapoarte1.OptiuniRap)
        adpFisier.Fill(DsRapoarte1.Fisier)
        adpSablonOptiuni.Fill(DsRapoarte1.SablonOptiuniRaportare)
        adpOptiuniStructura.Fill(DsRapoarte1.Link_OptiuniRaportare_Structura)
        ' Leaves every loaded link row Unchanged, so that later edits and the rows merged by
        ' importRanduriDefault are the only pending changes.
        DsRapoarte1.Link_OptiuniRaportare_Structura.AcceptChanges()
        adpValoriPosibile.Fill(DsRapoarte1.ValoriPosibile)

        adpDependenteSablonOptiuniRaportare.Fill(DsUpdate1.DependenteSablonOptiuniRaportare)
    End Sub

    ''' <summary>
    ''' Adds default option rows from _Opt.dtOptiuniDefault for the loaded files, skipping any key
    ''' already present in Link_OptiuniRaportare_Structura.
    ''' </summary>
    Private Sub importRanduriDefault()
        Dim colectieCodFisier As String
        colectieCodFisier = String.Empty
        For Each RowFisier As dsOptiuniRaportare.FisierRow In DsRapoarte1.Fisier.Rows
            colectieCodFisier = colectieCodFisier & ", " & RowFisier.codFisier
        Next
        ' The loop leaves a leading ", ", which is stripped here: for files 3 and 7 the text ", 3,
        ' 7" becomes "3, 7".
        If colectieCodFisier.Length > 2 Then
            colectieCodFisier = colectieCodFisier.Remove(0, 2)
        End If
        ' With no loaded files the IN list would be empty and the Select filter invalid, so the
        ' method stops.
        If colectieCodFisier.Length = 0 Then
            Exit Sub
        End If
        Dim rowSelectedDef() As DataRow
        ' Keeps only the default rows of the loaded files. The cast below requires the default
        ' table's rows to be Link_OptiuniRaportare_StructuraRow instances.
        rowSelectedDef = _Opt.dtOptiuniDefault.Select("codFisier IN (" & colectieCodFisier & ")")
        Dim row As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
        Dim i As Integer
        For i = 0 To rowSelectedDef.Length - 1
            row = CType(rowSelectedDef(i), dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow)

            ' The lookup uses the table's key (codOptiune, codStructura, codFisier), so values
            ' already loaded from the database win over defaults. ImportRow copies the values and
            ' keeps the source row's RowState.
            If IsNothing(DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier( _
                row.codOptiune, row.codStructura, row.codFisier)) Then

                DsRapoarte1.Link_OptiuniRaportare_Structura.ImportRow(row)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Copies Valoare and Pozitie from the stored rows of structure codStructuraLoad onto the
    ''' in-memory rows of the current structure, then rebuilds the grid. Nothing is written to the
    ''' database here.
    ''' </summary>
    Private Sub incarcaOptiuniDinStructura(ByVal codStructuraLoad As Long)
        Dim dtLink As New dsOptiuniRaportare.Link_OptiuniRaportare_StructuraDataTable

        Dim adp As New SqlClient.SqlDataAdapter

        Dim selectString As String

        selectString = "SELECT     Link_OptiuniRaportare_Structura.codFisier, Link_OptiuniRaportare_Structura.codOptiune, Link_OptiuniRaportare_Structura.codStructura, " & vbCrLf & _
                "                      Link_OptiuniRaportare_Structura.Valoare, Link_OptiuniRaportare_Structura.Pozitie" & vbCrLf & _
                "FROM         FisierVizivbilitate INNER JOIN" & vbCrLf & _
                "                      Fisier ON FisierVizivbilitate.codFisier = Fisier.codFisier INNER JOIN" & vbCrLf & _
                "                      Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie INNER JOIN" & vbCrLf & _
                "                      Link_OptiuniRaportare_Structura ON Fisier.codFisier = Link_OptiuniRaportare_Structura.codFisier AND " & vbCrLf & _
                "                      Structura.codStructura = Link_OptiuniRaportare_Structura.codStructura" & vbCrLf & _
                "WHERE     (Structura.codStructura = " & codStructuraLoad & ") AND (FisierVizivbilitate.Vizibil = 'True') AND (Fisier.Extensie IN ('.rpt','.xls'))" & vbCrLf & _
                "GROUP BY Link_OptiuniRaportare_Structura.codFisier, Link_OptiuniRaportare_Structura.codOptiune, Link_OptiuniRaportare_Structura.codStructura, " & vbCrLf & _
                "                      Link_OptiuniRaportare_Structura.Valoare, Link_OptiuniRaportare_Structura.Pozitie"


        adp.SelectCommand = New SqlClient.SqlCommand(selectString, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
        ' dtLink is the typed table, so its key allows FindBy lookups on the loaded rows.
        adp.Fill(dtLink)
        Dim rowDT As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
        ' Each in-memory row is matched on its own option and file, but with the loaded structure
        ' code. For option 10 and file 4 with codStructuraLoad 25, the lookup key is (10, 25, 4).
        ' Rows with no match keep their current value.
        For Each row As DataRow In DsRapoarte1.Link_OptiuniRaportare_Structura
            rowDT = dtLink.FindBycodOptiunecodStructuracodFisier(CLng(row("codOptiune")), codStructuraLoad, CLng(row("codFisier")))

            If Not IsNothing(rowDT) Then
                row("Valoare") = rowDT("Valoare")
                row("Pozitie") = rowDT("Pozitie")
            End If
        Next
        ' Refreshes the cumulated values and the grid from the changed rows.
        buildGridPrototip()

    End Sub


    ''' <summary>
    ''' Overwrites the stored options of structure codStructuraSave, for the files visible for the
    ''' current structure, with the values now held in memory. The delete and the inserts run in one
    ''' transaction.
    ''' </summary>
    Private Sub salveazaOptiuniInSabloane(ByVal codStructuraSave As Long)
        Dim dtLink As New dsOptiuniRaportare.Link_OptiuniRaportare_StructuraDataTable

        Dim adp As New SqlClient.SqlDataAdapter

        Dim selectString As String


        ' The connection is opened here because the transaction, the delete command and the insert
        ' command must share it.
        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()

        Dim traz As SqlClient.SqlTransaction = cn.BeginTransaction

        selectString = "INSERT INTO Link_OptiuniRaportare_Structura" & vbCrLf & _
        "                      (codFisier, codOptiune, codStructura, Valoare, Pozitie)" & vbCrLf & _
            "VALUES     (@codFisier,@codOptiune,@codStructura,@Valoare,@Pozitie)"

        adp.InsertCommand = New SqlClient.SqlCommand(selectString, cn, traz)

        With adp.InsertCommand.Parameters
            ' Each parameter takes its value from the column of the same name in the row being
            ' inserted.
            .Add(New SqlClient.SqlParameter("@codFisier", SqlDbType.BigInt, 0, "codFisier"))
            .Add(New SqlClient.SqlParameter("@codOptiune", SqlDbType.BigInt, 0, "codOptiune"))
            .Add(New SqlClient.SqlParameter("@codStructura", SqlDbType.BigInt, 0, "codStructura"))
            .Add(New SqlClient.SqlParameter("@Valoare", SqlDbType.[Text], 0, "Valoare"))
            .Add(New SqlClient.SqlParameter("@Pozitie", SqlDbType.BigInt, 0, "Pozitie"))
        End With


        ' Rows are copied into a separate table, so the current structure's rows in DsRapoarte1
        ' keep their codStructura.
        For Each row As DataRow In DsRapoarte1.Link_OptiuniRaportare_Structura
            dtLink.ImportRow(row)
        Next

        For Each i As DataRow In dtLink
            i("codStructura") = codStructuraSave
        Next
        ' AcceptChanges drops rows marked Deleted and makes the rest Unchanged. SetAdded accepts
        ' only Unchanged rows, so this step has to come first.
        dtLink.AcceptChanges()
        For Each i As DataRow In dtLink
            ' Every row becomes Added, so adp.Update issues one INSERT per row, whatever its
            ' earlier state was.
            i.SetAdded()
        Next

        Dim cmd As New SqlClient.SqlCommand("", cn, traz)
        Dim r As Integer
        Try

            ' Only the stored rows of the target structure for the files loaded here are deleted.
            ' Only the rows held in memory are written back, so the delete and the
            ' inserts share one transaction.
            selectString = "DELETE FROM Link_OptiuniRaportare_Structura WHERE codStructura=" & codStructuraSave & _
                " AND codFisier IN (SELECT Fisier.codFisier FROM FisierVizivbilitate INNER JOIN" & _
                " Fisier ON FisierVizivbilitate.codFisier = Fisier.codFisier INNER JOIN" & _
                " Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie" & _
                " WHERE (Structura.codStructura = " & _codStructura & ") AND (FisierVizivbilitate.Vizibil = 'True') AND (Fisier.Extensie IN ('.rpt','.xls')))"
            cmd.CommandText = selectString
            ' The stored rows of the target are removed first, so the inserts below cannot hit
            ' existing keys.
            r = cmd.ExecuteNonQuery()
            ' Update runs only the InsertCommand, because every row is Added.
            adp.Update(dtLink)
            traz.Commit()
        Finally
            ' Rollback runs on every exit. After a successful Commit it throws, that exception is
            ' swallowed and the committed work stands. If the delete or an insert fails, it undoes
            ' the work and the original exception keeps propagating.
            Try
                traz.Rollback()
            Catch ex As Exception

            End Try
            cn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Builds _dtOptiuniPrototip only on the first call, from three queries appended to one table.
    ''' The first gives group/section header rows, the second option rows, the third one row per
    ''' option and file with the current structure's value. codOptiune and codFisier use -1 for "not
    ''' at this level", which is what later filters rely on.
    ''' </summary>
    Private Sub fillOptiuniPrototip()
        If IsNothing(_dtOptiuniPrototip) Then
            _dtOptiuniPrototip = New DataTable("OptiuniPrototip")
            Dim sqlcmd As String = ""

            ' The adapter is created with an empty command text. Each query below is set on its
            ' SelectCommand before Fill, and each Fill appends rows.
            Dim adp As New SqlClient.SqlDataAdapter(sqlcmd, utilDB.dataBaseConnectionString)
            ' Header rows: one per group and section, with codOptiune and codFisier set to -1 and
            ' placeholder sort and value columns. The column list matches the next two queries, so
            ' all three fill the same schema.
            sqlcmd = " SELECT  GOR.codGrupa,SOR.codSectiune,-1 As codOptiune,-1 As codOptiuneRelationat, -1 As codFisier, " & vbCrLf & _
                     "         MAX(GOR.Pozitie) As PozitieGrup, MAX(SOR.Pozitie) As PozitieSectiune, -1 As PozitieOptiune,-1 As PozitieFisier," & vbCrLf & _
                     "         -1 As TipOptiune,-1 As TipOptiuneRelationat,          '' As AtributeOptiune, MAX(GOR.Denumire + ' - ' + SOR.Denumire) As Denumire, '___' As DenSortOpt,'___' as DenSortFis, 'Nedefinit' As Valoare,'Nedefinit' As ValoareRelationat, 'True' As ValoareIdentica, 'True' As ValoareIdenticaRelationat " & vbCrLf & _
                     " FROM GrupeOptiuniRaportare GOR INNER JOIN SectiuniOptiuniRaportare SOR ON GOR.codGrupa=SOR.codGrupa " & vbCrLf & _
                     "                                INNER JOIN SablonOptiuniRaportare SaOR  ON SOR.codSectiune=SaOR.codSectiune " & vbCrLf & _
                     "                                INNER JOIN OptiuniRap Opt               ON SaOR.codOptiune=Opt.codoptiune " & vbCrLf & _
                     "                                INNER JOIN Fisier F                     ON SaOR.codFisier=F.codFisier " & vbCrLf & _
                     " GROUP BY GOR.codGrupa,SOR.codSectiune"

            adp.SelectCommand.CommandText = sqlcmd
            adp.Fill(_dtOptiuniPrototip)

            ' Option rows of visible options, with codFisier -1. MIN(SaOR.Pozitie) places an
            ' option at its earliest template position across files.
            sqlcmd = " SELECT  GOR.codGrupa,SOR.codSectiune,Opt.codOptiune,-1 As codOptiuneRelationat,-1 As codFisier," & vbCrLf & _
                     "         MAX(GOR.Pozitie) As PozitieGrup, MAX(SOR.Pozitie) As PozitieSectiune, MIN(SaOR.Pozitie) As PozitieOptiune,-1 As PozitieFisier," & vbCrLf & _
                     "         MAX(Opt.tip) As TipOptiune,-1 As TipOptiuneRelationat,          ISNULL(MAX(Opt.TipOptiune),'') As AtributeOptiune, MAX('   ' + Opt.Denumire) As Denumire, MAX('__' + Opt.Denumire) As DenSortOpt,'___' As DenSortFis, 'Nedefinit' As Valoare,'Nedefinit' As ValoareRelationat, 'True' As ValoareIdentica, 'True' As ValoareIdenticaRelationat " & vbCrLf & _
                     " FROM GrupeOptiuniRaportare GOR INNER JOIN SectiuniOptiuniRaportare SOR ON GOR.codGrupa=SOR.codGrupa " & vbCrLf & _
                     "                                INNER JOIN SablonOptiuniRaportare SaOR  ON SOR.codSectiune=SaOR.codSectiune " & vbCrLf & _
                     "                                INNER JOIN OptiuniRap Opt               ON SaOR.codOptiune=Opt.codoptiune " & vbCrLf & _
                     "                                INNER JOIN Fisier F                     ON SaOR.codFisier=F.codFisier " & vbCrLf & _
                     " WHERE Opt.Vizibil=1 " & vbCrLf & _
                     " GROUP BY GOR.codGrupa,SOR.codSectiune,Opt.codOptiune"
            adp.SelectCommand.CommandText = sqlcmd
            adp.Fill(_dtOptiuniPrototip)


            ' File rows for each option, carrying MAX(L.Valoare) for the current structure.
            ' Because of the inner join, only (file, option) pairs with a stored value for
            ' _codStructura appear.
            sqlcmd = " SELECT  GOR.codGrupa,SOR.codSectiune,Opt.codOptiune,-1 As codOptiuneRelationat,SaOR.codFisier," & vbCrLf & _
                     "         MAX(GOR.Pozitie) As PozitieGrup, MAX(SOR.Pozitie) As PozitieSectiune,MIN(SaOR.Pozitie) As PozitieOptiune,ISNULL(MAX(SaOR.Pozitie),-1) As PozitieFisier," & vbCrLf & _
                     "         MAX(Opt.tip) As TipOptiune, -1 As TipOptiuneRelationat,          ISNULL(MAX(Opt.TipOptiune),'') As AtributeOptiune, MAX('            ' + F.Denumire) as Denumire, " & vbCrLf & _
                     "         MAX('__' + Opt.Denumire+ ' - ' + Opt.Optiune) As DenSortOpt, MAX('__' + F.Denumire) as DenSortFis, MAX(L.Valoare) As Valoare, 'Nedefinit' As ValoareRelationat, 'True' As ValoareIdentica,'True' As ValoareIdenticaRelationat  " & vbCrLf & _
                     " FROM GrupeOptiuniRaportare GOR INNER JOIN SectiuniOptiuniRaportare SOR ON GOR.codGrupa=SOR.codGrupa " & vbCrLf & _
                     "                                INNER JOIN SablonOptiuniRaportare SaOR  ON SOR.codSectiune=SaOR.codSectiune " & vbCrLf & _
                     "                                INNER JOIN OptiuniRap Opt               ON SaOR.codOptiune=Opt.codOptiune " & vbCrLf & _
                     "                                INNER JOIN Fisier F                     ON SaOR.codFisier=F.codFisier " & vbCrLf & _
                     "                           INNER JOIN Link_OptiuniRaportare_Structura L ON SaOR.codFisier=L.codFisier AND " & vbCrLf & _
                     "                                                                           SaOR.codOptiune=L.codOptiune " & vbCrLf & _
                     " WHERE L.codStructura=" & _codStructura & " AND Opt.Vizibil=1 " & vbCrLf & _
                     " GROUP BY GOR.codGrupa,SOR.codSectiune,Opt.codOptiune,SaOR.codFisier "
            adp.SelectCommand.CommandText = sqlcmd
            adp.Fill(_dtOptiuniPrototip)
            adp.Dispose()

            Dim rowO As DataRow
            Dim rowDep As DataRow
            Dim rowValRel As DataRow
            Dim rowFisier As DataRow
            Dim rowDefault As DataRow

            ' Deletes option rows with no file row under them. The filter uses codOptiune alone,
            ' so a file row of the same option in another section also keeps the option row.
            For Each rowO In _dtOptiuniPrototip.Select("codOptiune<>-1 AND codFisier=-1")
                If _dtOptiuniPrototip.Select("codOptiune=" & rowO("codOptiune").ToString & " AND codFisier<>-1 ").Length = 0 Then
                    rowO.Delete()
                End If
            Next
            _dtOptiuniPrototip.AcceptChanges()

            ' For dependencies of TipDependenta 2, every row of the parent option records the
            ' dependent option and its tip.
            For Each rowDep In DsUpdate1.DependenteSablonOptiuniRaportare.Select("TipDependenta=2")
                For Each rowO In _dtOptiuniPrototip.Select("codOptiune=" & rowDep("codOptiuneParinte").ToString)
                    rowO("codOptiuneRelationat") = rowDep("codOptiune")
                    rowO("TipOptiuneRelationat") = rowDep("TipOptiune")

                    ' Only file rows (codFisier greater than -1) get a related value. It comes
                    ' from the first in-memory link row of the dependent option for the same file
                    ' and structure, and Exit For ignores any further matches.
                    If Optim.getLongValue(rowO("codFisier"), -1) > -1 Then
                        For Each rowValRel In DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codStructura=" & _codStructura & " AND codOptiune=" & rowDep("codOptiune").ToString & _
                                                                                            " AND codFisier=" & rowO("codFisier").ToString)
                            rowO("ValoareRelationat") = rowValRel("Valoare")
                            Exit For
                        Next
                    End If
                Next
            Next
            _dtOptiuniPrototip.AcceptChanges()

            ' The Vizibil column is added after loading, so it starts as DBNull until the loops
            ' below set it.
            _dtOptiuniPrototip.Columns.Add("Vizibil", Type.GetType("System.Boolean"))

            ' The view shows only visible rows and hides the '_EANT_' attribute. Option codes 176,
            ' 184 and 189 are also filtered out when the matching application right is not
            ' granted.
            _dtOptiuniPrototip.DefaultView.RowFilter = "Vizibil=True AND NOT AtributeOptiune ='_EANT_'"
            If Not clsDrepturiAplicatie.drepturiAplicatie.OptRap_176_Numar_zecimale_afisate_Recapitulatie Then
                _dtOptiuniPrototip.DefaultView.RowFilter &= " AND codOptiune<>176"
            End If

            If Not clsDrepturiAplicatie.drepturiAplicatie.OptRap_184_Detalii_cheltuieli_directe_Afisare Then
                _dtOptiuniPrototip.DefaultView.RowFilter &= " AND codOptiune<>184"
            End If

            If Not clsDrepturiAplicatie.drepturiAplicatie.OptRap_189_Conf_ISO_din_2014 Then
                _dtOptiuniPrototip.DefaultView.RowFilter &= " AND codOptiune<>189"
            End If

            ' Sorting by group, section and option position keeps header, option and file rows in
            ' tree order. DenSortFis is '___' for non-file rows, which keeps them ahead of the
            ' '__'-prefixed file rows of the same option.
            _dtOptiuniPrototip.DefaultView.Sort = "PozitieGrup,PozitieSectiune,PozitieOptiune,DenSortFis"

            'noi optiuni generale(care apar pentru toata structura) ce trebuie sa apara initial vizibil vor trebui introduse default cu vizibil true
            For Each rowFisier In _dtOptiuniPrototip.Select()
                ' All rows start hidden. The next loop then shows header and option rows
                ' (codFisier -1), so file rows stay hidden.
                rowFisier("Vizibil") = False
            Next
            For Each rowDefault In _dtOptiuniPrototip.Select("codFisier=-1")
                rowDefault("Vizibil") = True
            Next
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the cumulated values, binds the grid to the prototype view and lays out its
    ''' columns. fillOptiuniPrototip must already have built _dtOptiuniPrototip.
    ''' </summary>
    Public Sub buildGridPrototip()
        setValoareOptiuneCumulata()
        setValoareOptiuneRelationataCumulata()

        dgvPrototip.AutoGenerateColumns = False

        dgvPrototip.DataSource = _dtOptiuniPrototip.DefaultView

        dgvPrototip.SuspendLayout()
        ' The CurrentCellChanged handler is detached while the columns are initialised, so the
        ' setup does not trigger it. Removing it before adding it again also leaves exactly one
        ' subscription after repeated calls.
        RemoveHandler dgvPrototip.CurrentCellChanged, AddressOf dgvPrototip_CurrentCellChanged
        initializareGridPrototip()
        AddHandler dgvPrototip.CurrentCellChanged, AddressOf dgvPrototip_CurrentCellChanged
        dgvPrototip.ResumeLayout()

    End Sub

End Class
