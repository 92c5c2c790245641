' Database upgrade steps for the updateDBClient class. A chain of version-step functions walks a
' version string one step at a time, recursing until each reaches its target, and runs
' data-migration routines at some of the intermediate values. The migration routines read XML
' files from the application's startup folder and reconcile them with SQL tables. They load the
' existing rows, mark each XML row as Added or Modified, and let a SqlDataAdapter issue the INSERT
' or UPDATE statements. Every adapter is bound to the one shared command _cmm, so its CommandText
' and Parameters are overwritten step after step and must be cleared between phases.
Option Compare Text
Option Strict Off
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class updateDBClient

    ''' <summary>
    ''' Adds the HG 907.2016 template when any template code in SablonDG_HG2016.xml is missing from
    ''' the database. It then inserts and overwrites the template's structure, field and parameter
    ''' rows from the same file. A missing file stops the update with an exception.
    ''' </summary>
    Private Sub sesiunea_472____472_001_Garvaza_AdaugSablonDG_conf_HG2016()
        Dim dadap As New SqlDataAdapter
        Dim dsu As dsUpdate
        Dim sablonuriDGUt As dsUpdate.SablonDevizGeneralDataTable
        Dim rows() As DataRow
        Dim sqlStr As String = ""
        ' Code of the root "Colectie Sabloane DG" structure node; 0 while it has not been found or
        ' created.
        Dim idParintSablon As Int64
        Dim codSablonDGDeTestat As Int64
        Dim structuraSablonDGUt As dsUpdate.StructuraSablonDevizGeneralDataTable
        Dim campuriDGUt As dsUpdate.CampuriDGDataTable
        Dim paramSablonurireDGUt As dsUpdate.ParametriSablonDevizGeneralDataTable

        '1. vedem daca avem deja sablonul cautat.

        If System.IO.File.Exists(Application.StartupPath + "\SablonDG_HG2016.xml") = False Then
            ' The warning names the missing file for the user, and the exception that follows
            ' aborts this upgrade step, so nothing after it runs.
            MessageBox.Show("Lipseste fisierul " + Application.StartupPath + "\SablonDG_HG2016.xml" + Chr(13) + Chr(10) + "Updatul bazei de date nu poate continua fara acest fisier", _
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw New Exception("Lipseste " + Application.StartupPath + "\SablonDG_HG2016.xml")
        End If
        'citim fisierul xml
        dsu = New dsUpdate
        ' ReadXml fills every dsUpdate table present in the file, and the loaded rows start in the
        ' Added state.
        dsu.ReadXml(Application.StartupPath + "\SablonDG_HG2016.xml")

        sablonuriDGUt = New dsUpdate.SablonDevizGeneralDataTable
        dadap.SelectCommand = _cmm
        dadap.SelectCommand.CommandText = "SELECT * FROM SablonDevizGeneral"
        ' Loads all existing template rows so that missing codes can be found in memory instead of
        ' with one query per row.
        dadap.Fill(sablonuriDGUt)

        ' The loop stops at the first XML template whose code is absent, so at most one template
        ' row is inserted per run.
        For Each rowSablon As DataRow In dsu.SablonDevizGeneral.Rows
            rows = sablonuriDGUt.Select("codSablonDevizGeneral=" & CLng(rowSablon.Item("codSablonDevizGeneral")))
            If rows.Length = 0 Then

                '2. Verificam daca avem deja colectia "Colectie Sabloane DG"
                sqlStr = "SELECT codStructura FROM Structura WHERE codParinte=0 " & _
                            "AND Denumire='Colectie Sabloane DG' AND TipColectie=10 AND Nivel=" & enum_NivelStructuri.ListaSabloane
                ' A result of 0 is taken to mean no such collection exists yet.
                idParintSablon = Optim.getLongValue(executeScalar(sqlStr))
                If idParintSablon = 0 Then
                    ' Creates the root collection under parent 0 when it is absent, so reruns
                    ' reuse the same node instead of duplicating it.
                    idParintSablon = UtilInv.AddStructuraNoua(0, 1007, "Colectie Sabloane DG", False, _cmm.Connection, _cmm.Transaction, 10, , Today)
                End If
                '3. cream colectia "Sablon HG 907.2016" in "Colectie Sabloane DG"
                sqlStr = "SELECT codStructura FROM Structura WHERE codParinte=" & idParintSablon & _
                            " AND Denumire='Sablon HG 907.2016' AND TipColectie=10 AND Nivel=" & enum_NivelStructuri.Sabloane
                ' The template node is looked up under the collection just found, by name,
                ' TipColectie 10 and the template level.
                codSablonDGDeTestat = Optim.getLongValue(executeScalar(sqlStr))
                If codSablonDGDeTestat = 0 Then
                    codSablonDGDeTestat = UtilInv.AddStructuraNoua(idParintSablon, 1006, "Sablon HG 907.2016", False, _cmm.Connection, _cmm.Transaction, 10, , Today)
                End If

                ' The inserted row always uses 3 for both codParinte and codSablonDevizGeneral,
                ' whatever code the XML row had, and links to the structure node through
                ' codStructura.
                sqlStr = " INSERT INTO [SablonDevizGeneral] (codParinte,codSablonDevizGeneral,Denumire,ReadOnly,codStructura) " & _
                     "VALUES (" & 3 & "," & 3 & ",'" & "Sablon HG 907.2016" & "','" & "True" & "'," & codSablonDGDeTestat & ")"
                _NrLiniiAfectate = executeNonQuery(sqlStr)
                Exit For
            End If
        Next

        structuraSablonDGUt = New dsUpdate.StructuraSablonDevizGeneralDataTable
        dadap.SelectCommand = _cmm
        dadap.SelectCommand.CommandText = "SELECT * FROM StructuraSablonDevizGeneral"
        dadap.Fill(structuraSablonDGUt)
        ' AcceptChanges turns every XML row Unchanged; SetAdded and SetModified throw unless a row
        ' is Unchanged, and Unchanged rows are skipped by Update.
        dsu.StructuraSablonDevizGeneral.AcceptChanges()

        For Each row As DataRow In dsu.StructuraSablonDevizGeneral.Rows
            ' CLng throws if an XML row has no codDevizGeneral value.
            rows = structuraSablonDGUt.Select("codDevizGeneral=" & CLng(row.Item("codDevizGeneral")))
            If rows.Length = 0 Then
                ' Only rows missing from the database become Added. For example, 50 XML rows with
                ' 45 already stored gives 5 inserts.
                row.SetAdded()
            End If
        Next

        dadap = New SqlDataAdapter
        ' _cmm was used as the SelectCommand and is shared, so leftover parameters from earlier
        ' statements are removed before the insert parameters are declared.
        _cmm.Parameters.Clear()
        dadap.InsertCommand = _cmm
        dadap.InsertCommand.CommandText = " INSERT INTO StructuraSablonDevizGeneral " & _
                                 " (CapitolCheltuieliSantier,codDevizGeneral,codParinte,codSablonDevizGeneral,Denumire,GrupStructuraDO,Nivel,PozitieInParinte,StrPozitie,ValoareCalcul) " & _
                                 " VALUES (@CapitolCheltuieliSantier,@codDevizGeneral,@codParinte,@codSablonDevizGeneral,@Denumire,@GrupStructuraDO,@Nivel,@PozitieInParinte,@StrPozitie,@ValoareCalcul) "
        ' Each parameter names a source column, and at Update time the adapter copies that
        ' column's value from the current row.
        dadap.InsertCommand.Parameters.Add("@CapitolCheltuieliSantier", SqlDbType.Bit, 0, "CapitolCheltuieliSantier")
        dadap.InsertCommand.Parameters.Add("@codDevizGeneral", SqlDbType.BigInt, 0, "codDevizGeneral")
        dadap.InsertCommand.Parameters.Add("@codParinte", SqlDbType.BigInt, 0, "codParinte")
        dadap.InsertCommand.Parameters.Add("@codSablonDevizGeneral", SqlDbType.BigInt, 0, "codSablonDevizGeneral")
        dadap.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        dadap.InsertCommand.Parameters.Add("@GrupStructuraDO", SqlDbType.VarChar, 255, "GrupStructuraDO")
        dadap.InsertCommand.Parameters.Add("@Nivel", SqlDbType.BigInt, 0, "Nivel")
        dadap.InsertCommand.Parameters.Add("@PozitieInParinte", SqlDbType.BigInt, 0, "PozitieInParinte")
        dadap.InsertCommand.Parameters.Add("@StrPozitie", SqlDbType.VarChar, 255, "StrPozitie")
        dadap.InsertCommand.Parameters.Add("@ValoareCalcul", SqlDbType.Float, 0, "ValoareCalcul")
        ' Runs the INSERT only for Added rows.
        dadap.Update(dsu.StructuraSablonDevizGeneral)
        ' Returns all rows, the inserted ones included, to Unchanged so that SetModified can be
        ' applied to every one of them.
        dsu.StructuraSablonDevizGeneral.AcceptChanges()

        For Each row As DataRow In dsu.StructuraSablonDevizGeneral.Rows
            ' Every XML row is marked Modified, so the database values are overwritten with the
            ' file's values even for rows that already existed.
            row.SetModified()
        Next
        ' A new adapter has no InsertCommand, which is acceptable here because no row is in the
        ' Added state.
        dadap = New SqlDataAdapter
        dadap.UpdateCommand = _cmm
        ' No parameters are added: _cmm still carries the ten insert parameters, and their names
        ' and source columns cover this UPDATE, so clearing them before this point would leave the
        ' statement unbound.
        dadap.UpdateCommand.CommandText = " UPDATE StructuraSablonDevizGeneral " & _
                                 " SET  " & _
                                 " CapitolCheltuieliSantier=@CapitolCheltuieliSantier, " & _
                                 " codParinte=@codParinte, " & _
                                 " codSablonDevizGeneral=@codSablonDevizGeneral, " & _
                                 " Denumire=@Denumire, " & _
                                 " GrupStructuraDO=@GrupStructuraDO, " & _
                                 " Nivel=@Nivel, " & _
                                 " PozitieInParinte=@PozitieInParinte, " & _
                                 " StrPozitie=@StrPozitie, " & _
                                 " ValoareCalcul=@ValoareCalcul " & _
                                 " WHERE codDevizGeneral=@codDevizGeneral"
        ' Each row's update matches on codDevizGeneral, and every such key now exists because the
        ' missing rows were inserted just above.
        dadap.Update(dsu.StructuraSablonDevizGeneral)

        '#######################################################################
        _cmm.Parameters.Clear()
        ' Repeats the insert-then-overwrite pattern for CampuriDG, keyed on codCampDevizGeneral.
        campuriDGUt = New dsUpdate.CampuriDGDataTable
        ' The adapter from the structure update is reused only for its SelectCommand.
        dadap.SelectCommand = _cmm
        dadap.SelectCommand.CommandText = "SELECT * FROM CampuriDG"
        dadap.Fill(campuriDGUt)

        dsu.CampuriDG.AcceptChanges()

        For Each row As DataRow In dsu.CampuriDG.Rows
            rows = campuriDGUt.Select("codCampDevizGeneral=" & CLng(row.Item("codCampDevizGeneral")))
            'sa verificam daca nu exista valorile
            If rows.Length = 0 Then
                'nu exista pozitia..aka e noua.
                row.SetAdded()
            End If
        Next

        dadap = New SqlDataAdapter
        _cmm.Parameters.Clear()
        dadap.InsertCommand = _cmm
        dadap.InsertCommand.CommandText = " INSERT INTO CampuriDG " & _
                                 " (codCampDevizGeneral,codDevizGeneral,Continut,Denumire,Editabil,IndexCamp,Simbol,Tip,ValoareImplicita,VizibilRaport) " & _
                                 " VALUES (@codCampDevizGeneral,@codDevizGeneral,@Continut,@Denumire,@Editabil,@IndexCamp,@Simbol,@Tip,@ValoareImplicita,@VizibilRaport) "

        dadap.InsertCommand.Parameters.Add("@codCampDevizGeneral", SqlDbType.BigInt, 0, "codCampDevizGeneral")
        dadap.InsertCommand.Parameters.Add("@codDevizGeneral", SqlDbType.BigInt, 0, "codDevizGeneral")
        dadap.InsertCommand.Parameters.Add("@Continut", SqlDbType.VarChar, 255, "Continut")
        dadap.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        dadap.InsertCommand.Parameters.Add("@Editabil", SqlDbType.Bit, 0, "Editabil")
        dadap.InsertCommand.Parameters.Add("@IndexCamp", SqlDbType.BigInt, 0, "IndexCamp")
        dadap.InsertCommand.Parameters.Add("@Simbol", SqlDbType.VarChar, 255, "Simbol")
        dadap.InsertCommand.Parameters.Add("@Tip", SqlDbType.BigInt, 0, "Tip")
        dadap.InsertCommand.Parameters.Add("@ValoareImplicita", SqlDbType.VarChar, 255, "ValoareImplicita")
        dadap.InsertCommand.Parameters.Add("@VizibilRaport", SqlDbType.Bit, 0, "VizibilRaport")
        ' Inserts only the CampuriDG rows that were marked Added.
        dadap.Update(dsu.CampuriDG)
        ' Resets every row to Unchanged so that all of them can be marked Modified next.
        dsu.CampuriDG.AcceptChanges()

        For Each row As DataRow In dsu.CampuriDG.Rows
            row.SetModified()
        Next
        dadap = New SqlDataAdapter
        dadap.UpdateCommand = _cmm
        ' Again relies on the insert parameters still attached to _cmm; the WHERE clause matches
        ' on codCampDevizGeneral.
        dadap.UpdateCommand.CommandText = " UPDATE CampuriDG " & _
                                 " SET  " & _
                                 " Continut=@Continut, " & _
                                 " Denumire=@Denumire, " & _
                                 " Editabil=@Editabil, " & _
                                 " IndexCamp=@IndexCamp, " & _
                                 " Simbol=@Simbol, " & _
                                 " Tip=@Tip, " & _
                                 " ValoareImplicita=@ValoareImplicita, " & _
                                 " VizibilRaport=@VizibilRaport " & _
                                 " WHERE codCampDevizGeneral=@codCampDevizGeneral"
        dadap.Update(dsu.CampuriDG)

        '#######################################################################
        _cmm.Parameters.Clear()
        ' Same pattern for ParametriSablonDevizGeneral, whose key is the pair
        ' codSablonDevizGeneral plus Simbol.
        paramSablonurireDGUt = New dsUpdate.ParametriSablonDevizGeneralDataTable
        dadap.SelectCommand = _cmm
        dadap.SelectCommand.CommandText = "SELECT * FROM ParametriSablonDevizGeneral"
        dadap.Fill(paramSablonurireDGUt)

        dsu.ParametriSablonDevizGeneral.AcceptChanges()

        For Each row As DataRow In dsu.ParametriSablonDevizGeneral.Rows
            ' A row counts as new only when no stored row has both the same template code and the
            ' same Simbol.
            rows = paramSablonurireDGUt.Select("codSablonDevizGeneral=" & CLng(row.Item("codSablonDevizGeneral")) & " AND Simbol='" & CStr(row.Item("Simbol")) & "'")
            'sa verificam daca nu exista valorile
            If rows.Length = 0 Then
                'nu exista pozitia..aka e noua.
                row.SetAdded()
            End If
        Next

        dadap = New SqlDataAdapter
        _cmm.Parameters.Clear()
        dadap.InsertCommand = _cmm
        dadap.InsertCommand.CommandText = " INSERT INTO ParametriSablonDevizGeneral " & _
                                 " (codSablonDevizGeneral,Simbol,Denumire,Valoare,ValoareString) " & _
                                 " VALUES (@codSablonDevizGeneral,@Simbol,@Denumire,@Valoare,@ValoareString) "

        dadap.InsertCommand.Parameters.Add("@codSablonDevizGeneral", SqlDbType.BigInt, 0, "codSablonDevizGeneral")
        dadap.InsertCommand.Parameters.Add("@Simbol", SqlDbType.VarChar, 0, "Simbol")
        dadap.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        dadap.InsertCommand.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        dadap.InsertCommand.Parameters.Add("@ValoareString", SqlDbType.VarChar, 255, "ValoareString")
        ' Inserts only the parameter rows that were marked Added.
        dadap.Update(dsu.ParametriSablonDevizGeneral)
        dsu.ParametriSablonDevizGeneral.AcceptChanges()

        For Each row As DataRow In dsu.ParametriSablonDevizGeneral.Rows
            row.SetModified()
        Next
        dadap = New SqlDataAdapter
        dadap.UpdateCommand = _cmm
        ' Uses the same composite key in WHERE, reusing the insert parameters left on _cmm.
        dadap.UpdateCommand.CommandText = " UPDATE ParametriSablonDevizGeneral " & _
                                 " SET  " & _
                                 " Denumire=@Denumire, " & _
                                 " Valoare=@Valoare, " & _
                                 " ValoareString=@ValoareString " & _
                                 " WHERE codSablonDevizGeneral=@codSablonDevizGeneral AND Simbol=@Simbol"
        dadap.Update(dsu.ParametriSablonDevizGeneral)
        ' Leaves _cmm without parameters for whatever statement runs next.
        _cmm.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Widens a fixed set of name, symbol and alias columns to nvarchar(max). This happens only
    ''' when fmtCell reports _HASPprezent and getID_HASP returns one of the three IDs listed.
    ''' </summary>
    Private Sub sesiunea_477____477_001_ValtadorAlterColumnsType()
        Dim sqlStr As String
        Dim fmtCell As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        Dim arlID_HASP As New List(Of Int64)
        arlID_HASP.Add(111024373)
        arlID_HASP.Add(708951220)
        arlID_HASP.Add(1775364564)

        If fmtCell._HASPprezent Then
            ' The ID is requested as Int64 and converted with CLng before the list lookup.
            If arlID_HASP.Contains(CLng(fmtCell.getID_HASP(System.Type.GetType("System.Int64")))) Then


                ' All the ALTER statements are joined with line breaks and sent as a single batch
                ' through one executeNonQuery call.
                sqlStr = " ALTER TABLE Deviz ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Decont ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Link_Decont_Deviz ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Structura ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Echipament ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE EchipamentDecont ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Echipament ALTER COLUMN Simbol nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE EchipamentDecont ALTER COLUMN Simbol nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE GrupResursa ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE GrupResursa ALTER COLUMN DenumireAlternativa nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE GrupResursa ALTER COLUMN Simbol nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE GrupResursaDecont ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE GrupResursaDecont ALTER COLUMN DenumireAlternativa nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE GrupResursaDecont ALTER COLUMN Simbol nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Resursa ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Resursa ALTER COLUMN DenumireAlternativa nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE Resursa ALTER COLUMN Simbol nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE ResursaDecont ALTER COLUMN Denumire nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE ResursaDecont ALTER COLUMN DenumireAlternativa nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE ResursaDecont ALTER COLUMN Simbol nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE AliasListeResurse ALTER COLUMN Alias nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE AliasManopera ALTER COLUMN Alias nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE AliasMateriale ALTER COLUMN Alias nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE AliasTransport ALTER COLUMN Alias nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE AliasUtilaj ALTER COLUMN Alias nvarchar(max)" + vbCrLf + _
                         " ALTER TABLE AliasVariante ALTER COLUMN Alias nvarchar(max)"
                executeNonQuery(sqlStr)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each step function takes the current version, does that step's work, picks the next version
    ''' and calls itself until it reaches its final version, which it returns. Any other input
    ''' throws. For example, "474" becomes "475", and the recursive call then returns "475".
    ''' </summary>
    Private Function sesiunea_474____475(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "474"
                versiuneNoua = "475"


            Case "475"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' Recursion ends because the target version's case returns without recursing.
        Return sesiunea_474____475(versiuneNoua)
    End Function

    ''' <summary>
    ''' Same recursive pattern as the step above, with no work between "475" and "476".
    ''' </summary>
    Private Function sesiunea_475____476(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "475"
                versiuneNoua = "476"

            Case "476"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_475____476(versiuneNoua)
    End Function

    ''' <summary>
    ''' Same recursive pattern, with no work between "476" and "477".
    ''' </summary>
    Private Function sesiunea_476____477(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "476"
                versiuneNoua = "477"

            Case "477"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_476____477(versiuneNoua)
    End Function

    ''' <summary>
    ''' Called with "477", it first moves to "477.001", then runs the column widening once and moves
    ''' to "478", where it returns.
    ''' </summary>
    Private Function sesiunea_477____478(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "477"
                versiuneNoua = "477.001"
            Case "477.001"
                ' If the widening throws, the exception propagates and "478" is never returned.
                sesiunea_477____477_001_ValtadorAlterColumnsType()
                versiuneNoua = "478"
            Case "478"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_477____478(versiuneNoua)
    End Function

    ''' <summary>
    ''' Same recursive pattern, with no work between "478" and "479".
    ''' </summary>
    Private Function sesiunea_478____479(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "478"
                versiuneNoua = "479"
            Case "479"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_478____479(versiuneNoua)
    End Function

    ''' <summary>
    ''' At "479" it runs the CAEN reconciliation and the script updates before moving to "479.0001"
    ''' and then to "480".
    ''' </summary>
    Private Function sesiunea_479____480(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "479"
                sesiunea_479_0000____479_0001_Garvaza_ModificCAEN()
                sesiunea_479_0000____479_0001_Garvaza_ModificareProceduriStocateAddMaterialTehnologic()
                versiuneNoua = "479.0001"
            Case "479.0001"
                versiuneNoua = "480"
            Case "480"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_479____480(versiuneNoua)
    End Function

    ''' <summary>
    ''' Reconciles the CAEN table with CAEN2018.xml in four steps. It deletes codes that are no
    ''' longer in the file, updates codes that are in both, adds the [10-15] column if it is absent,
    ''' and inserts codes that are new.
    ''' </summary>
    Private Sub sesiunea_479_0000____479_0001_Garvaza_ModificCAEN()
        Const numeFisierXML As String = "CAEN2018.xml"
        Dim dadap As SqlDataAdapter
        Dim codCAENbnou, codCAENbvechi As dsUpdate.CAENDataTable
        Dim sqlStr As String = ""
        Dim row As DataRow
        Dim rows() As DataRow


        If System.IO.File.Exists(Application.StartupPath + "\" & numeFisierXML) = False Then
            MessageBox.Show("Lipseste fisierul " + Application.StartupPath + "\" & numeFisierXML + Chr(13) + Chr(10) + "Updatul bazei de date nu poate continua fara acest fisier", _
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw New Exception("Lipseste " + Application.StartupPath + "\" & numeFisierXML)
        End If
        'citim fisierul xml
        codCAENbnou = New dsUpdate.CAENDataTable
        ' ReadXml on a single table loads the file's CAEN rows in the Added state.
        codCAENbnou.ReadXml(Application.StartupPath + "\" & numeFisierXML)

        codCAENbvechi = New dsUpdate.CAENDataTable
        dadap = New SqlDataAdapter
        dadap.SelectCommand = _cmm
        dadap.SelectCommand.CommandText = "SELECT * FROM CAEN"
        dadap.Fill(codCAENbvechi)

        ' Rows become Unchanged so that the adapters below touch only rows that are explicitly
        ' flagged.
        codCAENbnou.AcceptChanges()

        For Each row In codCAENbvechi.Rows
            ' The code goes into the filter unquoted, so this relies on codCAEN being numeric.
            rows = codCAENbnou.Select("codCAEN=" & row("codCAEN"))
            If rows.Length = 0 Then
                ' Deletes run one at a time, straight through executeNonQuery, outside the
                ' adapter.
                sqlStr = "DELETE FROM CAEN WHERE codCAEN=" & row("codCAEN")
                executeNonQuery(sqlStr)
            End If
        Next

        codCAENbnou.AcceptChanges()

        For Each row In codCAENbnou.Rows
            rows = codCAENbvechi.Select("codCAEN=" & row("codCAEN"))
            If rows.Length > 0 Then
                ' Only codes present in both the file and the database become Modified; new codes
                ' stay Unchanged, so this update skips them.
                row.SetModified()
            End If
        Next
        ' Adds [10-15] only when the column is missing, so reruns do not fail. It must run before
        ' the UPDATE and INSERT, which both write that column.
        sqlStr = " IF NOT EXISTS (SELECT 1 " & _
                 " FROM SYS.COLUMNS" & _
                 " WHERE OBJECT_ID = OBJECT_ID(N'[dbo].[CAEN]') AND name = '10-15')" & _
                 "  BEGIN   " & _
                 " ALTER TABLE [dbo].[CAEN] ADD [10-15] float NULL" & _
                 " END"
        executeNonQuery(sqlStr)

        dadap = New SqlDataAdapter
        _cmm.Parameters.Clear()

        dadap.UpdateCommand = _cmm
        ' The period columns need brackets because their names contain hyphens. Parameter names
        ' drop the hyphens, so "97-2000" is bound as @972000.
        dadap.UpdateCommand.CommandText = " UPDATE CAEN " & _
                                " SET      " & _
                                "[90-92]=@9092,     " & _
                                "[92-97]=@9297,     " & _
                                "[97-2000]=@972000,     " & _
                                "[00-05]=@0005,     " & _
                                "[05-10]=@0510,     " & _
                                "[10-15]=@1015,     " & _
                                "Denumire=@Denumire,     " & _
                                "CuvantCheie=@CuvantCheie" & _
                                "  WHERE codCAEN=@codCAEN"
        dadap.UpdateCommand.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        dadap.UpdateCommand.Parameters.Add("@9092", SqlDbType.Float, 0, "90-92")
        dadap.UpdateCommand.Parameters.Add("@9297", SqlDbType.Float, 0, "92-97")
        dadap.UpdateCommand.Parameters.Add("@972000", SqlDbType.Float, 0, "97-2000")
        dadap.UpdateCommand.Parameters.Add("@0005", SqlDbType.Float, 0, "00-05")
        dadap.UpdateCommand.Parameters.Add("@0510", SqlDbType.Float, 0, "05-10")
        dadap.UpdateCommand.Parameters.Add("@1015", SqlDbType.Float, 0, "10-15")
        dadap.UpdateCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        dadap.UpdateCommand.Parameters.Add("@CuvantCheie", SqlDbType.VarChar, 255, "CuvantCheie")
        ' Runs the UPDATE for the Modified rows only.
        dadap.Update(codCAENbnou)
        ' Clears the update parameters so that the INSERT below can declare its own set on the
        ' same _cmm.
        _cmm.Parameters.Clear()

        ' Resets every row to Unchanged so that the updated rows are not sent again.
        codCAENbnou.AcceptChanges()

        For Each row In codCAENbnou.Rows
            rows = codCAENbvechi.Select("codCAEN=" & row("codCAEN"))
            If rows.Length = 0 Then
                ' Codes absent from the loaded database rows are new and are marked Added; deleted
                ' codes cannot appear here because they were absent from the file.
                row.SetAdded()
            End If
        Next
        dadap = New SqlDataAdapter
        dadap.InsertCommand = _cmm
        dadap.InsertCommand.CommandText = " INSERT INTO CAEN " & _
                                         "(codCAEN,[90-92],[92-97],[97-2000],[00-05],[05-10],[10-15], Denumire, CuvantCheie) " & _
                                         " VALUES (@codCAEN, @9092, @9297, @972000, @0005, @0510, @1015, @Denumire, @CuvantCheie) "

        dadap.InsertCommand.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        dadap.InsertCommand.Parameters.Add("@9092", SqlDbType.Float, 0, "90-92")
        dadap.InsertCommand.Parameters.Add("@9297", SqlDbType.Float, 0, "92-97")
        dadap.InsertCommand.Parameters.Add("@972000", SqlDbType.Float, 0, "97-2000")
        dadap.InsertCommand.Parameters.Add("@0005", SqlDbType.Float, 0, "00-05")
        dadap.InsertCommand.Parameters.Add("@0510", SqlDbType.Float, 0, "05-10")
        dadap.InsertCommand.Parameters.Add("@1015", SqlDbType.Float, 0, "10-15")
        dadap.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        dadap.InsertCommand.Parameters.Add("@CuvantCheie", SqlDbType.VarChar, 255, "CuvantCheie")
        ' Runs the INSERT for the Added rows only.
        dadap.Update(codCAENbnou)
        _cmm.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Runs six SQL scripts in a fixed order. Each script's text comes from a getter method of this
    ''' class and is run with its own executeNonQuery call, so an exception stops the later scripts
    ''' from running.
    ''' </summary>
    Private Sub sesiunea_479_0000____479_0001_Garvaza_ModificareProceduriStocateAddMaterialTehnologic()
        Dim sqlstr As String

        sqlstr = Me.getAddMaterialTehnologicNou_479()
        executeNonQuery(sqlstr)

        sqlstr = Me.getAddMaterialTehnologicNouLista_479()
        executeNonQuery(sqlstr)

        sqlstr = Me.getAddPreturiReferintaMateriale_479()
        executeNonQuery(sqlstr)

        sqlstr = Me.getAddPreturiReferintaManopera_479()
        executeNonQuery(sqlstr)

        sqlstr = Me.getAddPreturiReferintaUtilaj_479()
        executeNonQuery(sqlstr)

        sqlstr = Me.getAddPreturiReferintaTransport_479()
        executeNonQuery(sqlstr)

    End Sub

End Class
