' Creates the rows that go with a new structure node: links to files chosen by structure level, a
' Deviz row copied from the Structura row, a DosarRaportare row, or a ComparativInvestitii row.
' All SQL runs on the caller's connection and transaction. Each add...Nou function first calls
' AddStructuraNoua and then passes the new codStructura to the matching add...Fisier function,
' which inserts the child row and returns the child's code. SetTransaction points a typed table
' adapter's commands at an existing transaction, and getPozitieStringRecap formats a numeric
' position as chapter and sub-chapter text.
Imports System.Data.SqlClient
Imports FormatareControale.clsFormatareControale

Partial Public Class UtilInv



    ''' <summary>
    ''' Builds one INSERT into Link_Structura_Fisier for codStructura and returns the
    ''' executeNonQuery result. The equality tests run before the 101 to 999 range test, so a level
    ''' equal to DevizGeneral or DevizGeneralPrintare takes that branch even if its value lies in
    ''' the range. codParinte is read only in the range branch.
    ''' </summary>
    Public Shared Function AtasareFisiereLaStructura(ByVal nivel As Long,
                                                     ByVal codParinte As Long,
                                                     ByVal codStructura As Long,
                                                     ByVal atasezInclusivCentralizatoareInvestitie As Boolean,
                                                     ByRef cnn As SqlClient.SqlConnection,
                                                     ByRef tran As SqlClient.SqlTransaction) As Object
        Dim sql As String


        ' RaportPartial takes a fixed list of codFisier values straight from Fisier, with no
        ' TipColectie or level filter.
        If nivel = enum_NivelStructuri.RaportPartial Then

            sql = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier) " & _
                  "   SELECT " & codStructura & ", codFisier " & _
                  "   FROM Fisier " & _
                  "   WHERE codFisier IN (4,5,6,7,8,9,10,11,20)"

        ElseIf nivel = enum_NivelStructuri.DevizGeneral OrElse nivel = enum_NivelStructuri.DevizGeneralPrintare Then
            'compunelm, nu aleg deviz

            sql = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                  "	SELECT Structura.codStructura, FisierVizivbilitate.codFisier" & vbCrLf & _
                  "	FROM FisierVizivbilitate INNER JOIN" & vbCrLf & _
                  "		Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie" & vbCrLf & _
                  "	WHERE Structura.codStructura = " & codStructura & " AND " & nivel & " BETWEEN NivelStructuraMinim AND NivelStructuraMaxim"

        ElseIf nivel > 100 AndAlso nivel < 1000 Then

            ' Counts the structures under codParinte that sit at DevizGeneral or
            ' DevizGeneralPrintare level.
            sql = "  SELECT COUNT(codStructura)" & _
                  "FROM Structura " & _
                  "WHERE codParinte=" & codParinte & " AND (Nivel=" & enum_NivelStructuri.DevizGeneral & _
                  "              OR Nivel=" & enum_NivelStructuri.DevizGeneralPrintare & ")"
            Dim NrParinti As Integer = Optim.getIntegerValue(utilDB.executeScalar(sql, cnn, tran))
            Dim clauzaParinteFactura = ""
            ' With NrParinti = 0 and the flag False, the clause is added and four file codes are
            ' dropped from the join. With NrParinti = 2, or with the flag True, every visible file
            ' is linked.
            If NrParinti = 0 AndAlso atasezInclusivCentralizatoareInvestitie = False Then
                clauzaParinteFactura = " AND Not FisierVizivbilitate.codFisier IN (3, 32, 12,13)"
            End If


            ' A file is linked when its FisierVizivbilitate.TipColectie matches the structure's
            ' and nivel lies in NivelStructuraMinim..NivelStructuraMaxim. BETWEEN includes both
            ' ends, so nivel = 150 matches a row with Minim 150.
            sql = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                   "	SELECT Structura.codStructura, FisierVizivbilitate.codFisier" & vbCrLf & _
                  "   FROM FisierVizivbilitate INNER JOIN" & vbCrLf & _
                   "		Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie" & vbCrLf & _
                   "	WHERE Structura.codStructura = " & codStructura & " AND " & nivel & " BETWEEN NivelStructuraMinim AND NivelStructuraMaxim" & clauzaParinteFactura


        ElseIf nivel = 100 Then
            'investitie
            sql = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                  "	  SELECT Structura.codStructura, FisierVizivbilitate.codFisier" & vbCrLf & _
                  "	  FROM FisierVizivbilitate INNER JOIN" & vbCrLf & _
                  "		Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie" & vbCrLf & _
                  "	  WHERE (Structura.codStructura = " & codStructura & ") AND (" & nivel & " BETWEEN NivelStructuraMinim AND NivelStructuraMaxim)"
            ' The investment level drops a longer list of codes unless
            ' atasezInclusivCentralizatoareInvestitie is True.
            If atasezInclusivCentralizatoareInvestitie = False Then sql += " AND Not (FisierVizivbilitate.codFisier IN (2, 3, 12,13,31,32))"


        Else
            ' Every other level uses the same join and always drops codes 12 and 13, whatever the
            ' flag says.
            sql = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                  "	SELECT Structura.codStructura, FisierVizivbilitate.codFisier" & vbCrLf & _
                  "	FROM FisierVizivbilitate INNER JOIN" & vbCrLf & _
                  "	    Structura ON FisierVizivbilitate.TipColectie = Structura.TipColectie" & vbCrLf & _
                  "	WHERE (Structura.codStructura = " & codStructura & ") AND (" & nivel & " BETWEEN NivelStructuraMinim AND NivelStructuraMaxim) AND Not (FisierVizivbilitate.codFisier IN (12,13))"

        End If
        ' Assigning to the function name sets the value returned through the Object return type.
        AtasareFisiereLaStructura = utilDB.executeNonQuery(sql, cnn, tran)


    End Function

    ''' <summary>
    ''' The level is Deviz when deviz is True and Antemasurator otherwise. The caller gets codDeviz,
    ''' not the new codStructura, and no DevizRow is filled.
    ''' </summary>
    Public Shared Function addDevizNou(ByVal codNod As Long, ByVal denumire As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction,
                                    ByVal deviz As Boolean, ByVal cuCodUnic As Boolean, ByVal aducSiRecapitulatia As Boolean) As Long

        Dim nivel As Long
        If deviz = True Then nivel = enum_NivelStructuri.Deviz Else nivel = enum_NivelStructuri.Antemasurator
        Dim codStructura As Long = AddStructuraNoua(codNod, nivel, denumire, False, cnn, tran, 0L, cuCodUnic, Today)

        Return addFisierDeviz(codStructura, denumire, cnn, tran, Nothing, aducSiRecapitulatia)
    End Function

    ''' <summary>
    ''' Same two steps as addDevizNou at FolderBazaDePret level, with no recapitulatie attached.
    ''' </summary>
    Public Shared Function addBazaPretNoua_2011(ByVal codNod As Long, ByVal denumire As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByVal cuCodUnic As Boolean) As Long

        Dim codStructura As Long = AddStructuraNoua(codNod, enum_NivelStructuri.FolderBazaDePret, denumire, False, cnn, tran, 0L, cuCodUnic, Today)

        Return addFisierDeviz(codStructura, denumire, cnn, tran, Nothing, False)
    End Function


    ''' <summary>
    ''' Copies one Structura row into a new Deviz row that takes a fresh codDeviz and the given
    ''' denumire, and returns codDeviz. When randDeviz is passed, it is updated with the same
    ''' values.
    ''' </summary>
    Public Shared Function addFisierDeviz(ByVal codStructura As Long, ByVal denumire As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, _
                                          ByRef randDeviz As dsConfigurare.DevizRow, ByVal aducSiRecapitulatia As Boolean) As Long

        ' The code below reads Rows(0), so codStructura must already exist in Structura. With no
        ' row, Rows(0) throws before anything is inserted.
        Dim sql As String = "SELECT * FROM Structura WHERE codStructura=" & codStructura.ToString
        Dim comm As New SqlClient.SqlCommand(sql, cnn, tran)
        ' The command waits as long as the connection's own timeout allows.
        comm.CommandTimeout = cnn.ConnectionTimeout
        Dim ad As New SqlClient.SqlDataAdapter(comm)
        Dim dtStructura As New DataTable
        ad.Fill(dtStructura)


        ' ValoareMinima and ValoareMaxima are set before getCodMax is read.
        Dim getCod As New clsGetCod("Deviz", "codDeviz", cnn, tran)
        getCod.ValoareMinima = 1
        getCod.ValoareMaxima = 100000000
        Dim codDeviz As Long = getCod.getCodMax


        'se face update cu valorile pastrate in stuctura



        Dim selectInsert As String = "codDeviz"
        ' selectInsert gathers target column names and valoriInsert gathers the matching SELECT
        ' expressions. Items are appended in pairs, so the Nth column always lines up with the Nth
        ' value.
        Dim valoriInsert As String = codDeviz.ToString
        For Each rand As DataColumn In dtStructura.Columns
            ' Cases with an empty body are skipped, so those Structura columns are not copied into
            ' Deviz. A Visual Basic Case never falls through, so datafixa is skipped too rather
            ' than handled like denumire.
            Select Case rand.ColumnName.ToLower
                Case "nivel" 'este nivelul structurii-asa ca nu se mai pune
                Case "expanded" 'exista in baza dar dpdv logic mai este ?
                Case "codparinte" ' isi pastreaza vechiul cod
                Case "codutilizator"
                Case "codutilizatorbp"
                Case "codgruputilizatori"
                Case "codcpv"
                Case "cpv"
                Case "codcategorielucrari"
                Case "categorielucrari"
                Case "investitiecalculata"
                Case "tipcomasare"
                Case "datainceputgantt"
                Case "datasfarsitgantt"
                Case "tincontds"
                Case "duratazile"
                Case "oremanoperautilizator"
                Case "numarmuncitoriutilizator"
                Case "procentrealizat" 'nu se mai pune procent realizat ?

                Case "datafixa"
                ' The name comes from the denumire parameter as a quoted literal, not from
                ' Structura, so the Deviz gets the new name even when the structure's name
                ' differs.
                Case "denumire"
                    selectInsert = selectInsert & ", " & rand.ColumnName
                    valoriInsert = valoriInsert & ", '" & utilDB.OptimizareStrForSql(denumire, True) & "'"
                    If Not randDeviz Is Nothing Then randDeviz.Denumire = denumire

                ' Any other column is copied by name from the Structura row, so Deviz must have a
                ' column with the same name. For example, columns codStructura, Denumire and X
                ' give "codDeviz, codStructura, Denumire, X" and "123, codStructura, 'name', X".
                ' randDeviz only gets values for columns its table has.
                Case Else
                    selectInsert = selectInsert & ", " & rand.ColumnName
                    valoriInsert = valoriInsert & ", " & rand.ColumnName
                    If Not randDeviz Is Nothing AndAlso randDeviz.Table.Columns.Contains(rand.ColumnName) Then
                        randDeviz(rand.ColumnName) = dtStructura.Rows(0)(rand.ColumnName)
                    End If


            End Select

        Next
        ' INSERT ... SELECT reads the values from the single Structura row named by codStructura
        ' in the same transaction.
        sql = "INSERT INTO Deviz (" & selectInsert & ")" & vbCrLf & _
                    "   SELECT " & valoriInsert & "" & vbCrLf & _
                    "   FROM Structura" & vbCrLf & _
                    "   WHERE codStructura=" & codStructura.ToString
        utilDB.executeNonQuery(sql, cnn, tran)

        ' The recapitulatie is attached only when codRecapitulatie is not DBNull, not zero, and
        ' aducSiRecapitulatia is True.
        If Not IsDBNull(dtStructura.Rows(0)("codRecapitulatie")) Then
            If aducSiRecapitulatia AndAlso Optim.getLongValue(dtStructura.Rows(0)("codRecapitulatie")) <> 0 Then
                Dim codRecap As Long = Optim.getLongValue(dtStructura.Rows(0)("codRecapitulatie"))
                atasareRecapLaDeviz(cnn, tran, codDeviz, Optim.getLongValue(codRecap))
            End If

        End If
        Return codDeviz

    End Function


    ''' <summary>
    ''' Uses reflection to read the adapter's non-public instance properties Adapter and
    ''' CommandCollection. Each command is pointed at the transaction's connection and at the
    ''' transaction, so later fills and updates take part in it. If the type lacks either property,
    ''' GetProperty returns Nothing and the GetValue call throws.
    ''' </summary>
    Public Shared Sub SetTransaction(ByVal tableAdapter As Object, ByVal sqlTransaction As SqlClient.SqlTransaction)

        Dim getAdapterProperty As System.Reflection.PropertyInfo = tableAdapter.GetType().GetProperty("Adapter", System.Reflection.BindingFlags.NonPublic Or _
        System.Reflection.BindingFlags.Instance)

        Dim c As SqlClient.SqlDataAdapter = CType(getAdapterProperty.GetValue(tableAdapter, Nothing), SqlClient.SqlDataAdapter)

        ' Insert, update and delete commands are each optional on the adapter, so each one is set
        ' only when present.
        If Not c.InsertCommand Is Nothing Then
            c.InsertCommand.Connection = sqlTransaction.Connection
            c.InsertCommand.Transaction = sqlTransaction
        End If

        If Not c.UpdateCommand Is Nothing Then
            c.UpdateCommand.Connection = sqlTransaction.Connection
            c.UpdateCommand.Transaction = sqlTransaction
        End If

        If Not c.DeleteCommand Is Nothing Then
            c.DeleteCommand.Connection = sqlTransaction.Connection
            c.DeleteCommand.Transaction = sqlTransaction
        End If

        Dim getCommmandsProperty As System.Reflection.PropertyInfo = tableAdapter.GetType().GetProperty("CommandCollection", System.Reflection.BindingFlags.NonPublic Or _
        System.Reflection.BindingFlags.Instance)

        Dim listaComenzi() As SqlClient.SqlCommand = CType(getCommmandsProperty.GetValue(tableAdapter, Nothing), SqlClient.SqlCommand())

        For Each comanda As SqlClient.SqlCommand In listaComenzi
            comanda.Connection = sqlTransaction.Connection
            comanda.Transaction = sqlTransaction
        Next


    End Sub


    ''' <summary>
    ''' For 1203, Floor(12.03) = 12 and 1203 Mod 100 = 3, giving "12. 3": there is a space after the
    ''' dot and no zero padding. For -5 the result is "-1. -5", since Floor rounds down and Mod
    ''' keeps the sign.
    ''' </summary>
    Public Shared Function getPozitieStringRecap(ByVal PozitieNumeric As Long) As String

        Dim cap As Double
        cap = Math.Floor(PozitieNumeric / 100)

        Dim subCap As Double
        subCap = PozitieNumeric Mod 100

        Return cap.ToString & ". " & subCap.ToString

    End Function


    ''' <summary>
    ''' Inserts a DosarRaportare row with the name as both Denumire and Descriere and the extension
    ''' '.dr'. Returns the new codDosarRaportare.
    ''' </summary>
    Public Shared Function addDosarRaportareFisier(ByVal codStructura As Long, ByVal DenumireDosar As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Long

        Dim getCod As New clsGetCod("Dosarraportare", "codDosarRaportare", cnn, tran)

        Dim codDosar As Long = getCod.getCodMax

        ' Single quotes are doubled so the name fits inside a SQL string literal.
        Dim denumireSql As String = Replace(DenumireDosar, "'", "''")

        Dim sql As String = "   INSERT INTO DosarRaportare " & vbCrLf & _
                            "   (" & vbCrLf & _
                            "       codStructura, codDosarRaportare, Denumire, " & vbCrLf & _
                            "       Descriere, Extensie, CuloareFont" & vbCrLf & _
                            "   )" & vbCrLf & _
                            "   VALUES " & vbCrLf & _
                            "   (" & vbCrLf & _
                            "       " & codStructura & ", " & codDosar & ", '" & denumireSql & "', " & vbCrLf & _
                            "       '" & denumireSql & "', '.dr',' " & CuloriTipResursa.Utilaj.ToString & "'" & vbCrLf & _
                            "   )"
        utilDB.executeNonQuery(sql, cnn, tran)

        Return codDosar


    End Function

    ''' <summary>
    ''' The caller picks the structure level. The new codStructura comes back through codStr and the
    ''' return value is codDosarRaportare.
    ''' </summary>
    Public Shared Function addDosarRaportareNou(ByVal codNod As Long, ByVal denumire As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction,
                                             ByVal nivel As enum_NivelStructuri, ByVal cuCodUnic As Boolean, ByRef codStr As Long) As Long

        Dim codStructura As Long = AddStructuraNoua(codNod, nivel, denumire, False, cnn, tran, 0L, cuCodUnic, Today)
        codStr = codStructura
        Return addDosarRaportareFisier(codStructura, denumire, cnn, tran)

    End Function

    ''' <summary>
    ''' Same pattern as addDosarRaportareNou, with the level fixed at ComparativInvestitii.
    ''' </summary>
    Public Shared Function addComparativInvestitiiNou(ByVal codNod As Long, ByVal denumire As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction,
                                                      ByVal cuCodUnic As Boolean, ByRef codStr As Long) As Long

        Dim codStructura As Long = AddStructuraNoua(codNod, enum_NivelStructuri.ComparativInvestitii, denumire, False, cnn, tran, 0L, cuCodUnic, Today)
        codStr = codStructura
        Return addComparativInvestitiiFisier(codStructura, denumire, cnn, tran)

    End Function

    ''' <summary>
    ''' Inserts a ComparativInvestitii row with the name as both Denumire and Descriere and the
    ''' extension '.c'. Returns the new codComparativ.
    ''' </summary>
    Public Shared Function addComparativInvestitiiFisier(ByVal codStructura As Long, ByVal DenumireDosar As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Long

        Dim getCod As New clsGetCod("ComparativInvestitii", "codComparativ", cnn, tran)

        Dim codComparativ As Long = getCod.getCodMax

        Dim denumireSql As String = Replace(DenumireDosar, "'", "''")

        Dim sql As String = "   INSERT INTO ComparativInvestitii " & vbCrLf & _
                            "   (" & vbCrLf & _
                            "       codStructura, codComparativ, Denumire, Descriere, Extensie" & vbCrLf & _
                            "   )" & vbCrLf & _
                            "   VALUES " & vbCrLf & _
                            "   (" & vbCrLf & _
                            "       " & codStructura & ", " & codComparativ & ", '" & denumireSql & "', '" & denumireSql & "', '.c'" & vbCrLf & _
                            "   )"
        utilDB.executeNonQuery(sql, cnn, tran)

        Return codComparativ


    End Function

End Class
