''' <summary>
''' Shared helpers that convert loosely typed values, numbers written as text and dates into forms
''' used for building SQL text and for display. Number text written with the decimal separator that
''' the current culture does not use goes through FormatareNumar or FormatareNumarComplexa into
''' ModificareSeparatorZecimal; if it has an exponent, mutaSeparatorul also moves the separator. The
''' date builders produce quoted literals whose day and month order follows the server session's
''' dateformat. That dateformat is read by getFormatDateUser and kept in the shared _formatDate once
''' found. DuplicareLiniiTabel copies rows under a new key inside the caller's connection and
''' transaction, using the INSERT…SELECT built by getSQLS_DuplicareLiniiTabel.
''' </summary>
Public Class Optim

    ''' <summary>
    ''' Process-wide cache of the session dateformat. While it is empty, every read of
    ''' getFormatDateUser queries the server again, so it stays empty and is re-queried whenever no
    ''' dateformat row comes back.
    ''' </summary>
    Public Shared _formatDate As String = ""

    ''' <summary>
    ''' Rewrites only text whose separator is the opposite of the culture's, for example "1.5" under
    ''' a "," culture. ModificareSeparatorZecimal returns a Double, which becomes text again in the
    ''' current culture. An exponent suffix such as "E2" or "E-3" is split off first and applied
    ''' afterwards by mutaSeparatorul.
    ''' </summary>
    Public Shared Function FormatareNumar(ByVal val As String) As String
        Dim ch As System.Globalization.NumberFormatInfo
        Dim vechi_sep As String
        Dim valInitial As String
        Dim valFinal As String
        Dim exp As String
        Dim _val As String = val
        Dim valoareFinala As String

        exp = ""
        valInitial = val
        Dim are_exp As Boolean = False

        'scoatem exponentul (daca exista)
        If _val.IndexOf("E") > -1 Then
            ' Only an uppercase "E" is recognised; the part before it is converted and the part
            ' from "E" on is kept for the shift.
            _val = val.Substring(0, val.IndexOf("E"))
            exp = val.Substring(val.IndexOf("E"))
            are_exp = True
        End If

        ch = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat()

        vechi_sep = ch.NumberDecimalSeparator

        ' The tests look at the whole val, exponent included. Example under ",": "1.5E2" gives
        ' _val "1.5" → 1.5 → "1,5", and mutaSeparatorul("1,5", ",", 2) pads to "1,50" and returns
        ' "150,".
        If vechi_sep = "," AndAlso val.IndexOf(vechi_sep) = -1 AndAlso val.IndexOf(".") > -1 Then
            valFinal = ModificareSeparatorZecimal(_val)
            valoareFinala = valFinal
            If are_exp Then
                ' CInt reads what follows "E" as a signed count, so "E-03" shifts three places
                ' left and "E+02" two places right.
                valoareFinala = mutaSeparatorul(valFinal, vechi_sep, CInt(exp.Replace("E", "")))
            End If
            Return valoareFinala
        ElseIf vechi_sep = "." AndAlso val.IndexOf(vechi_sep) = -1 AndAlso val.IndexOf(",") > -1 Then
            valFinal = ModificareSeparatorZecimal(_val)
            valoareFinala = valFinal
            If are_exp Then
                valoareFinala = mutaSeparatorul(valFinal, vechi_sep, CInt(exp.Replace("E", "")))
            End If
            Return valoareFinala
        Else
            ' Text that already uses the culture's separator, has both separators or has none
            ' comes back unchanged apart from trimming.
            Return valInitial.Trim
        End If
    End Function


    ''' <summary>
    ''' Like FormatareNumar, but without exponent handling or trimming. It also accepts text where
    ''' the culture's separator appears first as a thousands mark, which is removed. Example under
    ''' ",": "1,234.5" → "1234.5" → 1234.5, returned as culture text.
    ''' </summary>
    Public Shared Function FormatareNumarComplexa(ByVal val As String) As String
        Dim ch As System.Globalization.NumberFormatInfo
        Dim vechi_sep As String
        Dim valFinal As String

        ch = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat()
        vechi_sep = ch.NumberDecimalSeparator

        valFinal = val

        If (vechi_sep = "," AndAlso val.IndexOf(vechi_sep) = -1 AndAlso val.IndexOf(".") > -1) Then
            Return ModificareSeparatorZecimal(valFinal)
        ElseIf (vechi_sep = "." AndAlso val.IndexOf(vechi_sep) = -1 AndAlso val.IndexOf(",") > -1) Then
            Return ModificareSeparatorZecimal(valFinal)

        ElseIf (vechi_sep = "," AndAlso val.IndexOf(vechi_sep) > -1 AndAlso val.IndexOf(".") > -1 AndAlso val.IndexOf(vechi_sep) < val.IndexOf(".")) Then
            valFinal = valFinal.Replace(vechi_sep, "")
            Return ModificareSeparatorZecimal(valFinal)
        ElseIf (vechi_sep = "." AndAlso val.IndexOf(vechi_sep) > -1 AndAlso val.IndexOf(",") > -1 AndAlso val.IndexOf(vechi_sep) < val.IndexOf(",")) Then
            valFinal = valFinal.Replace(vechi_sep, "")
            Return ModificareSeparatorZecimal(valFinal)
        End If
        Return val
    End Function


    ''' <summary>
    ''' Swaps the separator and parses under the current culture, so callers use it only when the
    ''' text's separator differs from the culture's. Only the first separator splits the text; later
    ''' copies of it are removed from the fraction. For example, "1,2,3" becomes "1.23" and "12.50"
    ''' becomes "12,50". The Decimal result is widened to Double on return.
    ''' </summary>
    Public Shared Function ModificareSeparatorZecimal(ByVal nr As String) As Double
        Dim partInt As String, partDec As String
        Dim ndecimal As Decimal
        If (nr.IndexOf(",") > -1) Then
            'separator ,
            partInt = nr.Substring(0, nr.IndexOf(",")).Trim()
            partDec = nr.Substring(nr.IndexOf(",") + 1, nr.Length - nr.IndexOf(",") - 1).Trim()
            ndecimal = Convert.ToDecimal(partInt & "." & partDec.Replace(",", ""))
            Return ndecimal
        End If

        If (nr.IndexOf(".") > -1) Then
            'separator .
            partInt = nr.Substring(0, nr.IndexOf(".")).Trim()
            partDec = nr.Substring(nr.IndexOf(".") + 1, nr.Length - nr.IndexOf(".") - 1).Trim()
            ndecimal = Convert.ToDecimal(partInt & "," & partDec.Replace(".", ""))
            Return ndecimal
        End If
        ' With no separator at all, the text is parsed directly, so "42" gives 42 and an empty or
        ' non-numeric text throws from Convert.ToDecimal.
        Return Convert.ToDecimal(nr)
    End Function


    ''' <summary>
    ''' Moves the separator poz places, left when negative. nr must contain the separator for a left
    ''' shift. A right shift pads with zeros when fewer than poz digits follow the separator.
    ''' </summary>
    Public Shared Function mutaSeparatorul(ByVal nr As String, ByVal separator As String, ByVal poz As Integer) As String
        Dim nouNr As String
        Dim sepActualIndex As Integer

        nouNr = nr
        sepActualIndex = 0
        ' Left shift. The new separator index is the old index plus poz, which is negative.
        ' Example: "123,4" with poz -2 puts "," after the first of the digits "1234", giving
        ' "1,234".
        If poz < 0 Then
            sepActualIndex = nr.IndexOf(separator)
            ' When the shift runs past the first digit, ten zeros are prepended before shifting.
            ' Example: "1,5" with -3 gives "00000000,0015", and the leading zeros are kept.
            If sepActualIndex + poz < 0 Then
                nouNr = "0000000000" & nr
                sepActualIndex = nouNr.IndexOf(separator)
                nouNr = nouNr.Replace(separator, "").Substring(0, sepActualIndex + poz) & separator & nouNr.Replace(separator, "").Substring(sepActualIndex + poz)
            ElseIf sepActualIndex + poz = 0 Then
                ' A shift landing exactly on the first digit puts "0" before the separator: "12,5"
                ' with -2 gives "0,125".
                nouNr = "0" & separator & nr.Replace(separator, "")
            ElseIf sepActualIndex + poz > 0 Then
                nouNr = nr.Replace(separator, "").Substring(0, sepActualIndex + poz) & separator & nr.Replace(separator, "").Substring(sepActualIndex + poz)
            End If

        Else
            ' Right shift. A missing separator is appended at the end, so "12" counts as "12,"
            ' with no fraction digits.
            sepActualIndex = nr.IndexOf(separator)
            If sepActualIndex = -1 Then
                nr = nr & separator
                sepActualIndex = nr.Length - 1
            End If
            ' Zeros are appended when fewer than poz digits follow the separator, so the Substring
            ' below stays in range. Example: "1,5" with 3 becomes "1,500" and then "1500,".
            If nr.Length - sepActualIndex - 1 < poz Then
                nr = nr & New String("0"c, poz - (nr.Length - sepActualIndex - 1))
            End If
            ' The separator moves poz places right among the digits: "12,345" with 1 gives
            ' "123,45".
            nouNr = nr.Replace(separator, "").Substring(0, sepActualIndex + poz) & separator & nr.Replace(separator, "").Substring(sepActualIndex + poz)
        End If
        Return nouNr
    End Function


    ''' <summary>
    ''' Runs DBCC USEROPTIONS on a fresh connection and takes the Value of the 'dateformat' row,
    ''' such as "dmy" or "mdy". SqlDataAdapter.Fill opens and closes the connection itself. The date
    ''' builders below only check whether this text contains "dm".
    ''' </summary>
    Public Shared ReadOnly Property getFormatDateUser() As String
        Get
            If _formatDate = "" Then
                Dim ta As System.Data.SqlClient.SqlDataAdapter
                Dim cnn As System.Data.SqlClient.SqlConnection
                Dim dt As DataTable = New DataTable("USEROPTIONS")
                Dim sel As String


                Dim connectionString2 As String = utilDB.serverConnectionString("", 60)
                cnn = New System.Data.SqlClient.SqlConnection(connectionString2)

                sel = "DBCC USEROPTIONS"
                ta = New System.Data.SqlClient.SqlDataAdapter(sel, cnn)

                ta.Fill(dt)

                ' DataTable.Select with a filter expression; the bracketed column name is needed
                ' because it contains a space.
                If dt.Select("[Set Option]='dateformat'").Length > 0 Then
                    _formatDate = getStringValue(dt.Select("[Set Option]='dateformat'")(0).Item("Value"))
                End If
            End If

            Return _formatDate
        End Get
    End Property

    ''' <summary>
    ''' Builds a quoted year-first literal for direct use in SQL. When the session dateformat
    ''' contains "dm", day and month are swapped, because the server reads this numeric form in the
    ''' session's order. Example with "dmy": day 5 and month 3 give 'yyyy-05-03'.
    ''' </summary>
    Public Shared Function DataInString(ByVal data As DateTime) As String
        Dim luna As String
        Dim zi As String
        Dim datainchar As String

        ' Day and month are padded to two digits by hand; the Integer is turned into text by
        ' concatenation.
        If data.Day < 10 Then
            zi = "0" & data.Day
        Else
            zi = data.Day
        End If

        If data.Month < 10 Then
            luna = "0" & data.Month
        Else
            luna = data.Month
        End If
        If getFormatDateUser.ToLower.IndexOf("dm") > -1 Then
            datainchar = data.Year & "-" & zi & "-" & luna
        Else
            datainchar = data.Year & "-" & luna & "-" & zi
        End If


        Return "'" & datainchar & "'"
    End Function


    ''' <summary>
    ''' Overload for values read from data rows. DBNull yields the bare word NULL, so the result can
    ''' be spliced into SQL in both cases. Otherwise CDate converts the value, and the members are
    ''' reached late-bound on the Object.
    ''' </summary>
    Public Shared Function DataInString(ByVal data As Object) As String
        Dim luna As String
        Dim zi As String
        Dim datainchar As String


        If Not IsDBNull(data) Then
            data = CDate(data)
            If data.Day < 10 Then
                zi = "0" & data.Day
            Else
                zi = data.Day
            End If
            If data.Month < 10 Then
                luna = "0" & data.Month
            Else
                luna = data.Month
            End If
            If getFormatDateUser.ToLower.IndexOf("dm") > -1 Then
                datainchar = data.Year & "-" & zi & "-" & luna
            Else
                datainchar = data.Year & "-" & luna & "-" & zi
            End If


            Return "'" & datainchar & "'"

        Else
            Return "NULL"
        End If
    End Function

    ''' <summary>
    ''' Same ordering rule as DataInString, with a 24-hour "HH:mm" time added. Format(…, "00") does
    ''' the two-digit padding, and seconds are left out.
    ''' </summary>
    Public Shared Function DataOraInString(ByVal data As DateTime) As String
        Dim datainchar As String

        If getFormatDateUser.ToLower.IndexOf("dm") > -1 Then
            datainchar = data.Year & "-" & Format(data.Day, "00") & "-" & Format(data.Month, "00") & " " & Format(data.Hour, "00") & ":" & Format(data.Minute, "00")
        Else
            datainchar = data.Year & "-" & Format(data.Month, "00") & "-" & Format(data.Day, "00") & " " & Format(data.Hour, "00") & ":" & Format(data.Minute, "00")
        End If

        Return "'" & datainchar & "'"
    End Function
    ''' <summary>
    ''' Same as DataOraInString, but with seconds included.
    ''' </summary>
    Public Shared Function DataOraCompletInString(ByVal data As DateTime) As String
        Dim datainchar As String

        If getFormatDateUser.ToLower.IndexOf("dm") > -1 Then
            datainchar = data.Year & "-" & Format(data.Day, "00") & "-" & Format(data.Month, "00") & " " & Format(data.Hour, "00") & ":" & Format(data.Minute, "00") & ":" & Format(data.Second, "00")
        Else
            datainchar = data.Year & "-" & Format(data.Month, "00") & "-" & Format(data.Day, "00") & " " & Format(data.Hour, "00") & ":" & Format(data.Minute, "00") & ":" & Format(data.Second, "00")
        End If

        Return "'" & datainchar & "'"
    End Function

    ''' <summary>
    ''' The current thread culture's decimal separator; getDecimalSeparator reads the same setting
    ''' through CultureInfo.CurrentCulture.
    ''' </summary>
    Public Shared Function getSeparatorZecimal() As String
        Dim ch As System.Globalization.NumberFormatInfo
        Dim nou_sep As String

        ch = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat()
        nou_sep = ch.NumberDecimalSeparator

        Return nou_sep
    End Function


    ''' <summary>
    ''' Thousands group separator of the current thread culture.
    ''' </summary>
    Public Shared Function getSeparatorMii() As String
        Dim ch As System.Globalization.NumberFormatInfo
        Dim nou_sep As String

        ch = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat()
        nou_sep = ch.NumberGroupSeparator
        Return nou_sep
    End Function

    ''' <summary>
    ''' Copiaza o singura linie din Tabel (inserare tr-un singur rand)
    ''' </summary>
    ''' <remarks>Se poate extinde pentru cazul de parinte, in care avem coloane cod si parinte</remarks>
    Public Shared Function getSQLS_DuplicareLiniiTabel(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByVal Tabel As String, ByVal DenumireColoanaCod As String, ByVal codVechi As Long, ByVal codNou As Long, ByVal denumireColoanaParinte As String, ByVal codParinteNou As Long) As String
        Dim sql As String
        Dim sqlFinal As String
        Dim sqlSelect As String
        Dim dt As DataTable = New DataTable
        Dim insert As String
        Dim select1 As String
        Dim cmdSQLS As SqlClient.SqlCommand
        Dim daSQLS As SqlClient.SqlDataAdapter
        Dim col As DataColumn
        Dim delta As Long
        Dim denumireColoana = ""

        ' One row is read only to learn the column list. The final statement copies every row
        ' whose key equals codVechi, and the server copies the data within the caller's
        ' transaction.
        sql = "SELECT TOP 1 * FROM " & Tabel & " WHERE " & DenumireColoanaCod & "=" & codVechi.ToString()
        cmdSQLS = New SqlClient.SqlCommand(sql, cnn, tran)
        ' The command waits as long as the connection's own timeout setting.
        cmdSQLS.CommandTimeout = cnn.ConnectionTimeout
        daSQLS = New SqlClient.SqlDataAdapter(cmdSQLS)
        daSQLS.Fill(dt)


        ' No source row means an empty string is returned, which DuplicareLiniiTabel treats as
        ' "nothing to copy".
        If dt.Select.Length > 0 Then
            insert = ""
            select1 = ""

            ' Column names are compared case-insensitively. The key column gets the literal codNou
            ' and the parent column the literal codParinteNou; the key test wins if both names
            ' match. The insert list is built in the same order, so positions line up, and the
            ' leading ", " is cut off by Substring(2).
            For Each col In dt.Columns
                denumireColoana = col.ColumnName.ToLower
                If denumireColoana = DenumireColoanaCod.ToLower Then
                    select1 = select1 & ", " & codNou & " AS " & col.ColumnName
                ElseIf denumireColoana = denumireColoanaParinte.ToLower Then
                    select1 = select1 & ", " & codParinteNou & " AS " & col.ColumnName
                Else
                    select1 = select1 & ", " & col.ColumnName
                End If
                insert = insert & ", " & col.ColumnName
            Next
            ' ParametriiNC rows keep their own keys unique by offsetting codParametruNC. The delta
            ' is the table's max codParametruNC plus one, minus the smallest key among rows with
            ' codNormaCompusa = codVechi. Example: min 10 and max 40 give delta 31, so keys 10–12
            ' become 41–43.
            Select Case Tabel.ToLower
                Case "parametriinc"
                    sqlSelect = "SELECT     ParametriiNCDest.codMax - ParametriiNCSursa.codBaza AS Diferenta" & vbNewLine & _
                                        "FROM         (SELECT     MIN(codParametruNC) AS codBaza" & vbNewLine & _
                                        "                       FROM          ParametriiNC" & vbNewLine & _
                                        "                       WHERE      (codNormaCompusa = " & codVechi & ")) AS ParametriiNCSursa CROSS JOIN" & vbNewLine & _
                                        "                          (SELECT     MAX(codParametruNC) + 1 AS codMax" & vbNewLine & _
                                        "                            FROM          ParametriiNC AS ParametriiNC_1) AS ParametriiNCDest"
                    delta = utilDB.executeScalar(sqlSelect, cnn, tran)
                    ' Replace is case-sensitive and acts on the text already built, so it matches
                    ' the column name exactly as the table reports it.
                    select1 = select1.Replace("codParametruNC", "codParametruNC + " & delta & " AS codParametruNC")
            End Select
            sqlFinal = "   INSERT INTO " & Tabel & " (" & insert.Substring(2) & ")" & vbNewLine & _
                        "   SELECT " & select1.Substring(2) & vbNewLine & _
                        "   FROM " & Tabel & vbNewLine & _
                        "   WHERE " & DenumireColoanaCod & "=" & codVechi.ToString


            Return sqlFinal
        End If

        Return ""
    End Function


    ''' <summary>
    ''' Copies rows of Tabel through getSQLS_DuplicareLiniiTabel. For Structura, the copy also gets
    ''' a new Pozitie and a name from Structura.getSimbolDenumire, and the matching Deviz rows get
    ''' the same. Every query runs on the caller's connection and transaction.
    ''' </summary>
    Public Shared Sub DuplicareLiniiTabel(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByVal Tabel As String, ByVal DenumireColoanaCod As String, ByVal codVechi As Long, ByVal codNou As Long, ByVal denumireColoanaParinte As String, ByVal codParinteNou As Long)
        Dim sql As String
        Dim cmdSQLS As SqlClient.SqlCommand
        Dim daSQLS As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim struct As Structura.StructuraInfo
        Dim tipColectie As Long
        Dim pozitie As Long = 0
        Dim denumire As String
        Dim simbol As String

        If Tabel.ToLower.Equals("structura") Then
            ' Default position query: highest Pozitie among the new parent's children, or 0 when
            ' it has none. The value plus one is used at the final Else.
            sql = "Select CASE WHEN Max(Pozitie) IS NULL THEN 0 ELSE Max(Pozitie) END from Structura where codParinte = " & codParinteNou
            Dim nivel As Long = utilDB.executeScalar("SELECT Nivel FROM Structura Where codStructura=" & codVechi, cnn, tran)
            ' For these two levels, positions are counted among siblings of the same level and
            ' forced above 500. A max of 12 gives 13 and then 501. A max of 503 gives 504 and then
            ' 505, so one place is skipped beyond 500.
            If nivel = enum_NivelStructuri.RaportPartial Then
                sql = "SELECT MAX(Pozitie) FROM Structura WHERE codParinte=" & codParinteNou & " AND Nivel=" & enum_NivelStructuri.RaportPartial
                Dim rez = utilDB.executeScalar(sql, cnn, tran)
                If IsDBNull(rez) Then
                    pozitie = 0
                Else
                    pozitie = CLng(rez) + 1
                End If

                If pozitie <= 500 Then
                    pozitie = 501
                Else
                    pozitie = pozitie + 1
                End If
            ElseIf nivel = enum_NivelStructuri.ListaEchipamente Then ' daca e articol format la data asta, atunci ii dam pozitia 500+ in categoria articolelor
                sql = "SELECT MAX(Pozitie) FROM Structura WHERE codParinte=" & codParinteNou & " AND Nivel=" & enum_NivelStructuri.ListaEchipamente
                Dim rez = utilDB.executeScalar(sql, cnn, tran)
                If IsDBNull(rez) Then
                    pozitie = 0
                Else
                    pozitie = CLng(rez) + 1
                End If

                If pozitie <= 500 Then
                    pozitie = 501
                Else
                    pozitie = pozitie + 1
                End If
            Else
                ' Other levels go after the last child: a max of 7 gives 8, and no children gives
                ' 1.
                pozitie = CLng(utilDB.executeScalar(sql, cnn, tran)) + 1
            End If

        End If

        denumire = ""
        simbol = ""
        ' TipColectie 6 means the name and symbol are read from Deviz; any other value, including
        ' 0 for a missing row, reads them from Structura.
        sql = "SELECT TipColectie FROM Deviz WHERE codDeviz=" & codVechi
        tipColectie = getLongValue(utilDB.executeScalar(sql, cnn, tran))
        If tipColectie = 6 Then
            sql = "SELECT Denumire, Simbol FROM Deviz WHERE coddeviz=" & codVechi
        Else
            sql = "SELECT Denumire, Simbol FROM Structura WHERE codStructura=" & codVechi
        End If

        cmdSQLS = New SqlClient.SqlCommand(sql, cnn, tran)
        cmdSQLS.CommandTimeout = cnn.ConnectionTimeout
        daSQLS = New SqlClient.SqlDataAdapter(cmdSQLS)
        dt = New DataTable
        ' A fill failure is raised again as a plain Exception that carries only the message.
        Try
            daSQLS.Fill(dt)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        ' With no row found, name and symbol stay empty strings.
        If dt.Rows.Count > 0 Then
            denumire = dt.Rows(0).Item("Denumire").ToString
            simbol = dt.Rows(0).Item("Simbol").ToString
        End If

        If tipColectie = 6 Then
            struct = Structura.getSimbolDenumire("Deviz", "codStructura", simbol, denumire, codParinteNou, cnn, tran)
        Else
            struct = Structura.getSimbolDenumire("Structura", "codParinte", simbol, denumire, codParinteNou, cnn, tran)
        End If

        ' Nothing is inserted or updated when the source row was not found.
        sql = getSQLS_DuplicareLiniiTabel(cnn, tran, Tabel, DenumireColoanaCod, codVechi, codNou, denumireColoanaParinte, codParinteNou)
        If sql <> "" Then
            utilDB.executeNonQuery(sql, cnn, tran)
            If Tabel.ToLower.Equals("structura") Then
                ' Single quotes in the new name are doubled for the SQL literal. Pozitie is only
                ' computed for Structura, so these updates run only in that case.
                sql = "UPDATE Structura SET Pozitie = " & pozitie & ", Denumire='" & Replace(struct.Denumire, "'", "''") & "' WHERE codStructura = " & codNou
                utilDB.executeNonQuery(sql, cnn, tran)
                sql = "UPDATE Deviz SET Pozitie = " & pozitie & ", Denumire='" & Replace(struct.Denumire, "'", "''") & "' WHERE codStructura = " & codNou.ToString
                utilDB.executeNonQuery(sql, cnn, tran)
            End If

        End If
    End Sub

    ''' <summary>
    ''' CType conversion with a fallback: DBNull, non-numeric text or overflow return the default.
    ''' Numeric text is parsed in the current culture.
    ''' </summary>
    Public Shared Function getDecimalValue(ByVal expression As Object) As Decimal
        Return getDecimalValue(expression, 0)
    End Function

    Public Shared Function getDecimalValue(ByVal expression As Object, ByVal defaultReturnValue As Decimal) As Decimal
        Try
            Return CType(expression, Decimal)
        Catch
            Return defaultReturnValue
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as getDecimalValue, with a fixed fallback of 0.
    ''' </summary>
    Public Shared Function getDoubleValue(ByVal expression As Object) As Double
        Try
            Return CType(expression, Double)
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same as getDoubleValue, but for Single.
    ''' </summary>
    Public Shared Function getSingleValue(ByVal expression As Object) As Single
        Try
            Return CType(expression, Single)
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Falls back to today's date at midnight when conversion fails.
    ''' </summary>
    Public Shared Function getDateValue(ByVal expression As Object) As DateTime
        Return getDateValue(expression, Today)
    End Function

    Public Shared Function getDateValue(ByVal expression As Object, ByVal defaultReturnValue As DateTime) As DateTime
        Try
            Return CType(expression, DateTime)
        Catch
            Return defaultReturnValue
        End Try
    End Function

    ' Reads a date typed as text (import files). An empty text is a date not given: data stays
    ' Date.MinValue, which the callers replace (today / NULL) when they write it.
    Public Shared Function dataValida(ByVal sursa As String, ByRef data As Date) As Boolean
        data = Date.MinValue
        If sursa Is Nothing OrElse sursa.Trim = "" Then Return True
        ' Non-empty text is parsed in the current culture; on failure TryParse also leaves data at
        ' Date.MinValue and the function returns False.
        Return Date.TryParse(sursa.Trim, data)
    End Function

    Public Shared Function getLongValue(ByVal expression As Object) As Long
        Return getLongValue(expression, 0)
    End Function

    ''' <summary>
    ''' Nothing, DBNull and non-numeric text are screened out before CType, and the Catch covers
    ''' values beyond the Long range. Fractions are rounded by VB's rules, halves to even, so "2.5"
    ''' gives 2.
    ''' </summary>
    Public Shared Function getLongValue(ByVal expression As Object, ByVal defaultReturnValue As Long) As Long
        Try
            If IsNothing(expression) OrElse IsDBNull(expression) OrElse Not IsNumeric(expression) Then Return defaultReturnValue

            Return CType(expression, Long)
        Catch
            Return defaultReturnValue
        End Try
    End Function

    ''' <summary>
    ''' Negative numbers fail the conversion to ULong and return the default.
    ''' </summary>
    Public Shared Function getULongValue(ByVal expression As Object, ByVal defaultReturnValue As ULong) As ULong
        Try
            If IsNothing(expression) OrElse IsDBNull(expression) OrElse Not IsNumeric(expression) Then Return defaultReturnValue

            Return CType(expression, ULong)
        Catch
            Return defaultReturnValue
        End Try
    End Function

    Public Shared Function getIntegerValue(ByVal expression As Object) As Integer
        Return getIntegerValue(expression, 0)
    End Function

    ''' <summary>
    ''' Screens like getLongValue but has no Try, so a numeric value outside the Integer range
    ''' throws OverflowException to the caller.
    ''' </summary>
    Public Shared Function getIntegerValue(ByVal expression As Object, ByVal defaultReturnValue As Integer) As Integer
        If Not IsDBNull(expression) AndAlso Not expression Is Nothing AndAlso IsNumeric(expression) Then
            Return CType(expression, Integer)
        Else
            Return defaultReturnValue
        End If
    End Function

    Public Shared Function getByteValue(ByVal expression As Object) As Byte
        Return getByteValue(expression, 0)
    End Function

    ''' <summary>
    ''' Same screening as getIntegerValue, with the valid range 0–255.
    ''' </summary>
    Public Shared Function getByteValue(ByVal expression As Object, ByVal defaultReturnValue As Byte) As Byte
        If Not IsDBNull(expression) AndAlso Not expression Is Nothing AndAlso IsNumeric(expression) Then
            Return CType(expression, Byte)
        Else
            Return defaultReturnValue
        End If
    End Function

    Public Shared Function getBoolValue(ByVal expression As Object) As Boolean
        Return getBoolValue(expression, False)
    End Function

    ''' <summary>
    ''' Numbers convert as nonzero → True; text must be "True", "False" or numeric, and anything
    ''' else returns the default.
    ''' </summary>
    Public Shared Function getBoolValue(ByVal expression As Object, ByVal defaultReturnValue As Boolean) As Boolean
        Try

            Return CType(expression, Boolean)
        Catch
            Return defaultReturnValue
        End Try
    End Function

    Public Shared Function getStringValue(ByVal expression As Object) As String
        Return getStringValue(expression, String.Empty)
    End Function

    ''' <summary>
    ''' Nothing and DBNull give the default; other values use their own ToString, so numbers follow
    ''' the current culture.
    ''' </summary>
    Public Shared Function getStringValue(ByVal expression As Object, ByVal defaultReturnValue As String) As String
        If IsNothing(expression) OrElse IsDBNull(expression) Then Return defaultReturnValue

        Return expression.ToString()
    End Function

    ''' <summary>
    ''' Pentru situat unde o valoare 'valoare' ce va fi salvata in baza de date, daca este DBNull.Value, acesta se va converti in 'NULL'
    ''' </summary>
    ''' <remarks>Foarte folositor pentru constructia de SQL in codul dinamic</remarks>
    Public Shared Function getNULLValueForSQL(ByVal valoare As Object)
        ' Non-null values come back unchanged and unquoted, so text values still need quoting by
        ' the caller before being spliced into SQL.
        If IsDBNull(valoare) Then
            Return "NULL"
        End If
        Return valoare
    End Function

    ''' <summary>
    ''' Builds a .NET numeric format string with group separators and at least one integer digit.
    ''' The "." is added only on the first pass, so 2 gives "#,#0.00", while 0 or a negative count
    ''' gives "#,#0".
    ''' </summary>
    Public Shared Function getFormatNumere(ByVal numarZecimaleDeAfisat As Long) As String
        Dim rez As String = "#,#0"
        Dim i As Long
        For i = 1 To numarZecimaleDeAfisat
            If rez = "#,#0" Then rez &= "."

            rez &= "0"
        Next

        Return rez
    End Function


    Public Shared Function getDecimalSeparator() As String
        Return System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Function

    ''' <summary>
    ''' Nothing and DBNull become an empty string; anything else goes through VB's string
    ''' conversion.
    ''' </summary>
    Public Shared Function EvitaNull(ByVal valoare As Object) As String
        If IsNothing(valoare) OrElse IsDBNull(valoare) Then Return String.Empty

        Return CType(valoare, String)
    End Function

    ''' <summary>
    ''' Maps the price-calculation type to the SQL aggregate name used in built queries. Any other
    ''' value shows an error box with the current stack trace and returns an empty string.
    ''' </summary>
    Public Shared Function getNumeFunctie(ByVal x As enum_tipCalculPret) As String
        Dim functie As String

        Select Case x
            Case enum_tipCalculPret.Maxim
                functie = "MAX"
            Case enum_tipCalculPret.Minim
                functie = "MIN"
            Case enum_tipCalculPret.Mediu
                functie = "AVG"
            Case Else
                MessageBox.Show("nepermis: " & x.ToString & vbNewLine & System.Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                functie = String.Empty
        End Select

        Return functie
    End Function

    ''' <summary>
    ''' The three comparisons cover every Decimal, so one branch always returns.
    ''' </summary>
    Public Shared Function Semn(ByVal dec As Decimal) As Integer
        If dec < 0 Then
            Return -1
        ElseIf dec > 0 Then
            Return 1
        ElseIf dec = 0 Then
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Repeats until no ", , " is left, then strips leading ", ". For example, "a, , , b" becomes
    ''' "a, b" and ", , x" becomes "x". The ByRef parameter also changes the caller's variable.
    ''' </summary>
    Public Shared Function stergeVirgulaInitiala(ByRef text As String) As String
        While text.Contains(", , ")
            text = text.Replace(", , ", ", ")
        End While

        While text.StartsWith(", ")
            text = text.Remove(0, 2)
        End While
        Return text
    End Function

    ''' <summary>
    ''' Each pass removes two characters while the text starts with caracter followed by a space, so
    ''' "; ; a" with ";" becomes "a". The ByRef parameter also changes the caller's variable.
    ''' </summary>
    Public Shared Function stergeCharacterInitial(ByRef text As String, ByVal caracter As String) As String
        While text.StartsWith(caracter & " ")
            text = text.Remove(0, 2) ' scoatem ", ", 2 caractere
        End While
        Return text
    End Function

    ''' <summary>
    ''' A new array is returned on each read, so a caller can change its copy without affecting
    ''' others.
    ''' </summary>
    Public Shared ReadOnly Property ListaCaractereIntersize() As String()
        Get
            Return New String() {"\", "/", ":", ";", "*", "?", """", "<", ">", "|"}
        End Get
    End Property

    ''' <summary>
    ''' Typed overloads let callers skip casts; as with any argument, both values are evaluated
    ''' before the call.
    ''' </summary>
    Public Shared Function IIF(ByVal conditie As Boolean, ByVal stringTrue As String, ByVal stringFalse As String) As String
        If conditie Then Return stringTrue

        Return stringFalse
    End Function
    Public Shared Function IIF(ByVal conditie As Boolean, ByVal valoareTrue As Integer, ByVal valoareFalse As Integer) As Integer
        If conditie Then Return valoareTrue

        Return valoareFalse
    End Function

    Public Shared Function IIF(ByVal conditie As Boolean, ByVal valoareTrue As Long, ByVal valoareFalse As Long) As Long
        If conditie Then Return valoareTrue

        Return valoareFalse
    End Function

    Public Shared Function IIF(ByVal conditie As Boolean, ByVal valoareTrue As Object, ByVal valoareFalse As Object) As Object
        If conditie Then Return valoareTrue

        Return valoareFalse
    End Function

    ''' <summary>
    ''' The first character is uppercased with the current culture and the rest is left unchanged;
    ''' an empty text makes Substring throw.
    ''' </summary>
    Public Shared Function MajusculaInitiala(ByVal text As String) As String
        Return text.Substring(0, 1).ToUpper & text.Substring(1)
    End Function
End Class
