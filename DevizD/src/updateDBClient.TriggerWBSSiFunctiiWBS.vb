' Assigns WBS codes to existing Structura rows whose Nivel lies between 101 and 1001, copying the
' code to Deviz for Nivel 1001, then installs SQL Server functions and triggers that recompute
' these codes on later inserts and updates. Each code is the parent's WBS, a dot, then the row's
' Pozitie written as a number, as letters or as Roman numerals, chosen by Tip_WBS. The backfill's
' updates are issued before the CREATE TRIGGER statements run. The three scalar functions are
' created first, because the triggers call IncrementLitere and ToRomanNumeral. The update trigger
' is created before the insert trigger, which disables and re-enables it by name.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class updateDBClient


    Private Sub sesiunea_000_0077____000_0078_Obverex_TriggerWBSSiFunctiiWBS()
        ' Holds each of the five DDL statements in turn, and each one is executed right after it
        ' is built.
        Dim cmd As String = ""
        ' Rows with a null Nivel are filtered out because CLng(dr("Nivel")) below would throw on
        ' DBNull. There is no ORDER BY, so rows arrive in whatever order the server returns them.
        _cmm.CommandText = "select codStructura, codParinte, Nivel, Tip_WBS, Pozitie from Structura where not Nivel is null"
        ' The adapter runs _cmm with the CommandText just assigned, which replaces any text the
        ' command held before.
        Dim da As New SqlDataAdapter(_cmm)
        Dim dt As New DataTable
        ' Fill runs outside the Try, so if this query fails the exception leaves the method and
        ' none of the functions or triggers below are created.
        da.Fill(dt)
        ' Any exception inside the loop ends the backfill at that row and is discarded by the
        ' empty Catch, and execution goes on to the CREATE statements below.
        Try
            For Each dr As DataRow In dt.Rows
        ' The test reduces to 101 <= Nivel <= 1001. For example, Nivel 100 and 1005 are skipped
        ' here, and 1001 is the only level whose code is also copied to Deviz.
        If (CLng(dr("Nivel")) > 100 AndAlso CLng(dr("Nivel")) < 1001) OrElse CLng(dr("Nivel")) = 1001 Then
            'setare WBS
            Dim wbsParinte As Object = executeScalar("select wbs from Structura where codStructura = " & dr("codParinte").ToString)
            ' A missing value comes back as Nothing or DBNull, and both become an empty prefix, so
            ' the row gets a top-level code. The parent's WBS is read from the table as it stands
            ' when this row is handled.
            If wbsParinte Is Nothing OrElse IsDBNull(wbsParinte) Then
                wbsParinte = ""
            End If

            ' A non-empty parent code gets a trailing dot. With Tip_WBS 0, parent "2.1" and
            ' Pozitie 3 give "2.1.3", and a row whose parent has no code gets just "3".
            If wbsParinte.ToString <> "" Then
                wbsParinte = wbsParinte.ToString & "."
            End If
            ' Doubling single quotes lets the parent code sit inside the quoted SQL literal of the
            ' UPDATE statements below.
            wbsParinte = wbsParinte.ToString.Replace("'", "''")
            ' Rows with a null Tip_WBS keep their current WBS.
            If Not IsDBNull(dr("Tip_WBS")) Then
                ' Codes 0 to 4 correspond to the numbering kinds listed in the triggers' own
                ' comments. Any other result, such as -1, matches no Case and leaves the row
                ' unchanged.
                Select Case GarneTo.Utilitare.Optim.getLongValue(dr("Tip_WBS"), -1)
                    Case 0 'numere
                        ' Pozitie is written in its plain string form. _NrLiniiAfectate is
                        ' overwritten by every call, so it reflects only the most recent
                        ' statement.
                        _NrLiniiAfectate = executeNonQuery("update Structura set WBS = '" & wbsParinte.ToString & dr("Pozitie").ToString & "' where codStructura = " & dr("codStructura").ToString)
                        ' For Nivel 1001 the same code is mirrored into the Deviz row that has the
                        ' same codStructura.
                        If CLng(dr("Nivel")) = 1001 Then
                            _NrLiniiAfectate = executeNonQuery("update Deviz set WBS = '" & wbsParinte.ToString & dr("Pozitie").ToString & "' where codStructura = " & dr("codStructura").ToString)
                        End If
                    Case 3 'cifre romane mici
                        ' The False flag requests lowercase numerals, the same choice the triggers
                        ' make by passing 0 to dbo.ToRomanNumeral for Tip_WBS 3.
                        _NrLiniiAfectate = executeNonQuery("update Structura set WBS = '" & wbsParinte.ToString & GarneTo.Utilitare.CifreRomane.ToRomanNumeral(CLng(dr("Pozitie")), False) & "' where codStructura = " & dr("codStructura").ToString)
                        If CLng(dr("Nivel")) = 1001 Then
                            _NrLiniiAfectate = executeNonQuery("update Deviz set WBS = '" & wbsParinte.ToString & GarneTo.Utilitare.CifreRomane.ToRomanNumeral(CLng(dr("Pozitie")), False) & "' where codStructura = " & dr("codStructura").ToString)
                        End If
                    Case 4 'cifre romane mari
                        ' True requests uppercase numerals, matching the 1 the triggers pass for
                        ' Tip_WBS 4.
                        _NrLiniiAfectate = executeNonQuery("update Structura set WBS = '" & wbsParinte.ToString & GarneTo.Utilitare.CifreRomane.ToRomanNumeral(CLng(dr("Pozitie")), True) & "' where codStructura = " & dr("codStructura").ToString)
                        If CLng(dr("Nivel")) = 1001 Then
                            _NrLiniiAfectate = executeNonQuery("update Deviz set WBS = '" & wbsParinte.ToString & GarneTo.Utilitare.CifreRomane.ToRomanNumeral(CLng(dr("Pozitie")), True) & "' where codStructura = " & dr("codStructura").ToString)
                        End If
                    Case 1, 2 'litere (mici si mari)
                        Dim wbs_nou As String = ""
                        ' The letter code is built by applying IncrementLitere Pozitie times to an
                        ' empty string, the same scheme the triggers use with dbo.IncrementLitere.
                        ' A Pozitie of 0 or less leaves wbs_nou empty, so the row receives only
                        ' the parent prefix, including its dot.
                        For i As Long = 1 To CLng(dr("Pozitie"))
                            ' Tip_WBS 1 passes False for lowercase letters, and Tip_WBS 2 passes
                            ' True for uppercase letters.
                            If CLng(dr("Tip_WBS")) = 1 Then
                                wbs_nou = GarneTo.Utilitare.UtilInv.IncrementLitere(wbs_nou, False)
                            Else
                                wbs_nou = GarneTo.Utilitare.UtilInv.IncrementLitere(wbs_nou, True)
                            End If
                        Next
                        _NrLiniiAfectate = executeNonQuery("update Structura set WBS = '" & wbsParinte.ToString & wbs_nou & "' where codStructura = " & dr("codStructura").ToString)
                        If CLng(dr("Nivel")) = 1001 Then
                            _NrLiniiAfectate = executeNonQuery("update Deviz set WBS = '" & wbsParinte.ToString & wbs_nou & "' where codStructura = " & dr("codStructura").ToString)
                        End If
                End Select
            End If

        End If
            Next
        Catch ex As Exception

        End Try

        cmd = "CREATE FUNCTION [dbo].[FromRomanNumeral]" & vbCrLf & _
"(" & vbCrLf & _
"	@Number varchar(255)" & vbCrLf & _
")" & vbCrLf & _
"RETURNS bigint" & vbCrLf & _
"AS" & vbCrLf & _
"BEGIN" & vbCrLf & _
"" & vbCrLf & _
"DECLARE @N int, @I int, @IV int, @V int, @IX int, @X int, @XL int, @L int, @XC int, @C int, @CD int, @D int, @CM int, @M int" & vbCrLf & _
"" & vbCrLf & _
"set @N = 0" & vbCrLf & _
"set @I = 1" & vbCrLf & _
"set @IV = 4" & vbCrLf & _
"set @V = 5" & vbCrLf & _
"set @IX = 9" & vbCrLf & _
"set @X = 10" & vbCrLf & _
"set @XL = 40" & vbCrLf & _
"set @L = 50" & vbCrLf & _
"set @XC = 90" & vbCrLf & _
"set @C = 100" & vbCrLf & _
"set @CD = 400" & vbCrLf & _
"set @D = 500" & vbCrLf & _
"set @CM = 900" & vbCrLf & _
"set @M = 1000" & vbCrLf & _
"" & vbCrLf & _
"-- Functia de despartire in array a cifrelor romane" & vbCrLf & _
"	DECLARE @lungimeArray int" & vbCrLf & _
"	declare @lRoman bigint" & vbCrLf & _
"	set @lRoman = 0" & vbCrLf & _
"	set @lungimeArray = Len(@Number)" & vbCrLf & _
"	declare @k int	" & vbCrLf & _
"	set @k = @lungimeArray + 1" & vbCrLf & _
"" & vbCrLf & _
"	WHILE @k > 0" & vbCrLf & _
"		BEGIN" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'N'" & vbCrLf & _
"				set @lRoman = @lRoman + @N" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'I'" & vbCrLf & _
"				set @lRoman = @lRoman + @I" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'V' and @k > 1 and substring(@Number, @k - 2, 1) = 'I'" & vbCrLf & _
"				begin" & vbCrLf & _
"					set @lRoman = @lRoman - @I" & vbCrLf & _
"					set @lRoman = @lRoman + @IV" & vbCrLf & _
"				end" & vbCrLf & _
"			else" & vbCrLf & _
"				begin" & vbCrLf & _
"					if substring(@Number, @k - 1, 1) = 'V'" & vbCrLf & _
"						set @lRoman = @lRoman + @V			" & vbCrLf & _
"				end" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'X' and @k > 1 and substring(@Number, @k - 2, 1) = 'I'" & vbCrLf & _
"				begin" & vbCrLf & _
"					set @lRoman = @lRoman - @I" & vbCrLf & _
"					set @lRoman = @lRoman + @IX" & vbCrLf & _
"				end" & vbCrLf & _
"			else" & vbCrLf & _
"				begin" & vbCrLf & _
"					if substring(@Number, @k - 1, 1) = 'X'" & vbCrLf & _
"						set @lRoman = @lRoman + @X			" & vbCrLf & _
"				end" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'L' and @k > 1 and substring(@Number, @k - 2, 1) = 'X'" & vbCrLf & _
"				begin" & vbCrLf & _
"					set @lRoman = @lRoman - @X" & vbCrLf & _
"					set @lRoman = @lRoman + @XL" & vbCrLf & _
"				end" & vbCrLf & _
"			else" & vbCrLf & _
"				begin" & vbCrLf & _
"					if substring(@Number, @k - 1, 1) = 'L'" & vbCrLf & _
"						set @lRoman = @lRoman + @L			" & vbCrLf & _
"				end" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'C' and @k > 1 and substring(@Number, @k - 2, 1) = 'X'" & vbCrLf & _
"				begin" & vbCrLf & _
"					set @lRoman = @lRoman - @X" & vbCrLf & _
"					set @lRoman = @lRoman + @XC" & vbCrLf & _
"				end" & vbCrLf & _
"			else" & vbCrLf & _
"				begin" & vbCrLf & _
"					if substring(@Number, @k - 1, 1) = 'C'" & vbCrLf & _
"						set @lRoman = @lRoman + @C			" & vbCrLf & _
"				end" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'D' and @k > 1 and substring(@Number, @k - 2, 1) = 'C'" & vbCrLf & _
"				begin" & vbCrLf & _
"					set @lRoman = @lRoman - @C" & vbCrLf & _
"					set @lRoman = @lRoman + @CD" & vbCrLf & _
"				end" & vbCrLf & _
"			else" & vbCrLf & _
"				begin" & vbCrLf & _
"					if substring(@Number, @k - 1, 1) = 'D'" & vbCrLf & _
"						set @lRoman = @lRoman + @D			" & vbCrLf & _
"				end" & vbCrLf & _
"			if substring(@Number, @k - 1, 1) = 'M' and @k > 1 and substring(@Number, @k - 2, 1) = 'C'" & vbCrLf & _
"				begin" & vbCrLf & _
"					set @lRoman = @lRoman - @C" & vbCrLf & _
"					set @lRoman = @lRoman + @CM" & vbCrLf & _
"				end" & vbCrLf & _
"			else" & vbCrLf & _
"				begin" & vbCrLf & _
"					if substring(@Number, @k - 1, 1) = 'M'" & vbCrLf & _
"						set @lRoman = @lRoman + @M			" & vbCrLf & _
"				end" & vbCrLf & _
"			set @k = @k - 1	" & vbCrLf & _
"		END" & vbCrLf & _
"--end" & vbCrLf & _
"	RETURN @lRoman" & vbCrLf & _
"END"
        ' If executeNonQuery throws here, the exception is not caught in this method, so the
        ' statements after it are not run.
        _NrLiniiAfectate = executeNonQuery(cmd)

        ' dbo.ToRomanNumeral returns N for zero, or n when @litereMari is not 1. Otherwise it
        ' takes counts greedily by integer division through 1000, 900, 500, 400, 100, 90, 50, 40,
        ' 10, 9, 5, 4 and 1, subtracting each part before the next division. WHILE loops then
        ' append symbols, as many copies as each loop's count, from M downward, in the case chosen
        ' by @litereMari. For 1994, one M leaves 994, one CM leaves 94, one XC leaves 4 and one IV
        ' leaves 0, giving MCMXCIV.
        cmd = "CREATE FUNCTION [dbo].[ToRomanNumeral] " & vbCrLf & _
"(" & vbCrLf & _
"	@Number bigint, @litereMari bit" & vbCrLf & _
")" & vbCrLf & _
"RETURNS varchar(255)" & vbCrLf & _
"AS" & vbCrLf & _
"BEGIN" & vbCrLf & _
"	DECLARE @strRoman varchar(255)" & vbCrLf & _
"	SET @strRoman = ''" & vbCrLf & _
"	DECLARE @intM bigint, @intCM bigint, @intD bigint, @intCD bigint, @intC bigint, @intXC bigint, @intL bigint, @intXL bigint, @intX bigint, @intIX bigint, @intV bigint, @intIV bigint, @intI bigint" & vbCrLf & _
"	DECLARE @N int, @I int, @IV int, @V int, @IX int, @X int, @XL int, @L int, @XC int, @C int, @CD int, @D int, @CM int, @M int" & vbCrLf & _
"" & vbCrLf & _
"	set @N = 0" & vbCrLf & _
"	set @I = 1" & vbCrLf & _
"	set @IV = 4" & vbCrLf & _
"	set @V = 5" & vbCrLf & _
"	set @IX = 9" & vbCrLf & _
"	set @X = 10" & vbCrLf & _
"	set @XL = 40" & vbCrLf & _
"	set @L = 50" & vbCrLf & _
"	set @XC = 90" & vbCrLf & _
"	set @C = 100" & vbCrLf & _
"	set @CD = 400" & vbCrLf & _
"	set @D = 500" & vbCrLf & _
"	set @CM = 900" & vbCrLf & _
"	set @M = 1000" & vbCrLf & _
"" & vbCrLf & _
"	declare @k bigint" & vbCrLf & _
"" & vbCrLf & _
"	if @number = 0" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				return 'N'" & vbCrLf & _
"			else " & vbCrLf & _
"				return 'n'" & vbCrLf & _
"		end" & vbCrLf & _
"	" & vbCrLf & _
"	set @intM = @Number / @M" & vbCrLf & _
"	set @Number	= @Number - @intM * @M" & vbCrLf & _
"" & vbCrLf & _
"	set @intCM = @Number / @CM" & vbCrLf & _
"	set @Number = @Number - @intCM * @CM" & vbCrLf & _
"" & vbCrLf & _
"	set @intD = @Number / @D" & vbCrLf & _
"	set @Number = @Number - @intD * @D" & vbCrLf & _
"" & vbCrLf & _
"	set @intCD = @Number / @CD" & vbCrLf & _
"	set @Number = @Number - @intCD * @CD" & vbCrLf & _
"" & vbCrLf & _
"	set @intC = @Number / @C" & vbCrLf & _
"	set @Number = @Number - @intC * @C" & vbCrLf & _
"" & vbCrLf & _
"	set @intXC = @Number / @XC" & vbCrLf & _
"	set @Number = @Number - @intXC * @XC" & vbCrLf & _
"" & vbCrLf & _
"	set @intL = @Number / @L" & vbCrLf & _
"	set @Number = @Number - @intL * @L" & vbCrLf & _
"" & vbCrLf & _
"	set @intXL = @Number / @XL" & vbCrLf & _
"	set @Number = @Number - @intXL * @XL" & vbCrLf & _
"" & vbCrLf & _
"	set @intX = @Number / @X" & vbCrLf & _
"	set @Number = @Number - @intX * @X" & vbCrLf & _
"" & vbCrLf & _
"	set @intIX = @Number / @IX" & vbCrLf & _
"	set @Number = @Number - @intIX * @IX" & vbCrLf & _
"" & vbCrLf & _
"	set @intV = @Number / @V" & vbCrLf & _
"	set @Number = @Number - @IntV * @V" & vbCrLf & _
"" & vbCrLf & _
"	set @intIV = @Number / @IV" & vbCrLf & _
"	set @Number = @Number - @IntIV * @IV" & vbCrLf & _
"" & vbCrLf & _
"	set @intI = @Number / @I" & vbCrLf & _
"	set @Number = @Number - @IntI * @I" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intM" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'M'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'm'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intCM" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'CM'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'cm'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intD" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'D'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'd'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intCD" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'CD'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'cd'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intC" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'C'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'c'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intXC" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'XC'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'xc'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intL" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'L'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'l'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intXL" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'XL'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'xl'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intIX" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'IX'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'ix'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intV" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'V'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'v'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intIV" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'IV'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'iv'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"" & vbCrLf & _
"	set @k = 1" & vbCrLf & _
"" & vbCrLf & _
"	while @k <= @intI" & vbCrLf & _
"		begin" & vbCrLf & _
"			if @litereMari = 1" & vbCrLf & _
"				set @strRoman = @strRoman + 'I'" & vbCrLf & _
"			else" & vbCrLf & _
"				set @strRoman = @strRoman + 'i'" & vbCrLf & _
"			set @k = @k + 1" & vbCrLf & _
"		end" & vbCrLf & _
"	" & vbCrLf & _
"	return @strRoman" & vbCrLf & _
"" & vbCrLf & _
"END"
        ' This function must exist before the triggers below, which call it with flag 0 for
        ' Tip_WBS 3 and flag 1 for Tip_WBS 4.
        _NrLiniiAfectate = executeNonQuery(cmd)
        ' dbo.IncrementLitere returns the next code in the sequence a through z, then aa, ab and
        ' so on. It lowercases the input and raises the last letter one ASCII step if it is below
        ' 'z'. On 'z' it drops that letter, prepends 'a' to @rezFinal and jumps to label r to
        ' carry into the preceding letter, and an empty remainder yields 'a' before @rezFinal. So
        ' 'az' carries to 'a' with @rezFinal 'a', then bumps to 'b', giving 'ba'. Likewise 'z'
        ' gives 'aa' and null gives 'a'. With @mari = 1 the result is uppercase.
        cmd = "CREATE FUNCTION [dbo].[IncrementLitere]" & vbCrLf & _
"(" & vbCrLf & _
"	@str varchar(255), @mari bit" & vbCrLf & _
")" & vbCrLf & _
"RETURNS varchar(255)" & vbCrLf & _
"AS" & vbCrLf & _
"BEGIN" & vbCrLf & _
"	declare @repeta as bit" & vbCrLf & _
"	set @repeta = 1" & vbCrLf & _
"	declare @rezFinal varchar(255)" & vbCrLf & _
"	set @rezFinal = ''" & vbCrLf & _
"" & vbCrLf & _
"r:	while @repeta = 1" & vbCrLf & _
"	begin" & vbCrLf & _
"		set @repeta = 0" & vbCrLf & _
"		set @str = lower(@str)" & vbCrLf & _
"		declare @rez varchar(255)" & vbCrLf & _
"		set @rez = 'a'" & vbCrLf & _
"		" & vbCrLf & _
"		if @str is null" & vbCrLf & _
"			begin" & vbCrLf & _
"				if @mari = 1" & vbCrLf & _
"					return 'A'" & vbCrLf & _
"				else" & vbCrLf & _
"					return 'a'" & vbCrLf & _
"			end" & vbCrLf & _
"" & vbCrLf & _
"		if @str = ''" & vbCrLf & _
"			begin" & vbCrLf & _
"				if @mari = 1" & vbCrLf & _
"					return 'A' + @rezFinal" & vbCrLf & _
"				else" & vbCrLf & _
"					return 'a' + @rezFinal" & vbCrLf & _
"			end" & vbCrLf & _
"		" & vbCrLf & _
"		declare @ultim varchar(1)" & vbCrLf & _
"		set @ultim = substring(@str, len(@str), 1)" & vbCrLf & _
"		declare @fragment varchar(255)" & vbCrLf & _
"		set @fragment = ''" & vbCrLf & _
"		if len(@str) > 1" & vbCrLf & _
"			set @fragment = substring(@str, 1, len(@str) - 1)" & vbCrLf & _
"		if @ultim < 'z'" & vbCrLf & _
"			begin" & vbCrLf & _
"				set @ultim = char(ascii(@ultim) + 1)" & vbCrLf & _
"				set @rez = @fragment + @ultim" & vbCrLf & _
"			end" & vbCrLf & _
"		else" & vbCrLf & _
"			begin" & vbCrLf & _
"				set @repeta = 1" & vbCrLf & _
"				if @mari = 1" & vbCrLf & _
"					begin" & vbCrLf & _
"						set @str = @fragment" & vbCrLf & _
"						set @rezFinal = 'A' + @rezFinal" & vbCrLf & _
"						goto r" & vbCrLf & _
"					end" & vbCrLf & _
"				else" & vbCrLf & _
"					begin" & vbCrLf & _
"						set @str = @fragment" & vbCrLf & _
"						set @rezFinal = 'a' + @rezFinal" & vbCrLf & _
"						goto r" & vbCrLf & _
"					end" & vbCrLf & _
"			end" & vbCrLf & _
"	end" & vbCrLf & _
"	if @mari = 1" & vbCrLf & _
"		return upper(@rez + @rezFinal)" & vbCrLf & _
"	" & vbCrLf & _
"	return @rez + @rezFinal" & vbCrLf & _
"		" & vbCrLf & _
"END"
        ' Both triggers call this function once per letter step, so a Pozitie of n costs n calls
        ' for each row they handle.
        _NrLiniiAfectate = executeNonQuery(cmd)
        ' The update trigger acts only when WBS, WBS_Obiect, WBS_Deviz, TIP_WBS or Pozitie appears
        ' in the UPDATE, and then walks every row of inserted with a cursor. Rows with Nivel 101
        ' to 1001 or 1005 get the parent's WBS plus a dot and their Pozitie in the tip_wbs format,
        ' and Nivel 1001 and 1005 also update Deviz. The @modificat_ flags are 1 when the old
        ' value in deleted equals the new one. For a row found in deleted, the three-way test
        ' holds for every 0/1 combination. Its own UPDATE of Structura.WBS satisfies UPDATE(WBS),
        ' so re-entry depends on the database's recursive-trigger setting.
        cmd = "CREATE TRIGGER [dbo].[UpdateWBSStructura] " & vbCrLf & _
"     ON  [dbo].[Structura] " & vbCrLf & _
"   AFTER UPDATE " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN" & vbCrLf & _
"SET NOCOUNT ON;" & vbCrLf & _
"" & vbCrLf & _
"	declare @codStructura bigint" & vbCrLf & _
"	---select @codStructura = codStructura from inserted" & vbCrLf & _
"	--select @codStructura = codStructura from inserted" & vbCrLf & _
"" & vbCrLf & _
"IF UPDATE(WBS) OR UPDATE(WBS_Obiect) OR UPDATE(WBS_Deviz) OR UPDATE(TIP_WBS) OR UPDATE(Pozitie)" & vbCrLf & _
"BEGIN" & vbCrLf & _
"" & vbCrLf & _
"" & vbCrLf & _
"Declare cursorul CURSOR FOR SELECT codStructura from inserted" & vbCrLf & _
"open cursorul" & vbCrLf & _
"FETCH cursorul into @codStructura" & vbCrLf & _
"while (@@fetch_status=0)" & vbCrLf & _
"begin" & vbCrLf & _
"    declare @nivel bigint" & vbCrLf & _
"	select @nivel = nivel from inserted where codStructura = @codStructura" & vbCrLf & _
"		---- declarare cursor etc" & vbCrLf & _
"" & vbCrLf & _
"	if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
"	begin" & vbCrLf & _
"		declare @tip_WBS int" & vbCrLf & _
"		declare @modificat_tip_wbs bit" & vbCrLf & _
"		select @tip_WBS = tip_wbs from inserted where codStructura = @codStructura" & vbCrLf & _
"		select @modificat_tip_wbs = case when tip_wbs = @tip_wbs then 1 else 0 end from deleted where codStructura = @codStructura" & vbCrLf & _
"" & vbCrLf & _
"		declare @pozitie int" & vbCrLf & _
"		declare @modificat_pozitie bit" & vbCrLf & _
"		select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
"		select @modificat_pozitie = case when pozitie = @pozitie then 1 else 0 end from deleted where codStructura = @codStructura" & vbCrLf & _
"" & vbCrLf & _
"		if @modificat_tip_wbs = 1 or @modificat_pozitie = 1 or (@modificat_tip_wbs = 0 and @modificat_pozitie = 0)" & vbCrLf & _
"		begin" & vbCrLf & _
"			-- daca e OBIECT sau DEVIZ" & vbCrLf & _
"			if (@nivel > 100 and @nivel < 1001) or @nivel = 1001 or @nivel=1005" & vbCrLf & _
"			begin" & vbCrLf & _
"				declare @wbsParinte varchar(255)" & vbCrLf & _
"				select @wbsParinte = WBS from Structura where codStructura IN (Select codParinte from Structura where codStructura = @codStructura)" & vbCrLf & _
"				if @wbsParinte is null" & vbCrLf & _
"					set @wbsParinte = ''" & vbCrLf & _
"				if @wbsParinte <> ''" & vbCrLf & _
"					set @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
"				declare @wbs_nou varchar(255)" & vbCrLf & _
"				--numere = 0" & vbCrLf & _
"				--litere_mici = 1" & vbCrLf & _
"				--litere_mari = 2" & vbCrLf & _
"				--cifre_romane_mici = 3" & vbCrLf & _
"				--cifre_romane_mari = 4" & vbCrLf & _
"				if @tip_WBS = 0" & vbCrLf & _
"				begin" & vbCrLf & _
"					update Structura set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
"						--Daca e DEVIZ" & vbCrLf & _
"					if @nivel = 1001 or @nivel=1005" & vbCrLf & _
"						update Deviz set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
"					UPDATE Structura SET WBS = @wbsParinte + CAST(@pozitie AS Varchar) + '.' + CAST(Pozitie AS Varchar) where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
"				end" & vbCrLf & _
"						" & vbCrLf & _
"				if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
"				begin" & vbCrLf & _
"					set @wbs_nou = ''" & vbCrLf & _
"					while @pozitie > 0" & vbCrLf & _
"					begin" & vbCrLf & _
"						if @tip_WBS = 1" & vbCrLf & _
"							set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
"						else" & vbCrLf & _
"							set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
"						set @pozitie = @pozitie - 1" & vbCrLf & _
"					end" & vbCrLf & _
"					update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"					--Daca e DEVIZ" & vbCrLf & _
"					if @nivel = 1001 or @nivel=1005" & vbCrLf & _
"						update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou + '.' + CAST(Pozitie AS Varchar) where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
"				end" & vbCrLf & _
"				if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
"				begin" & vbCrLf & _
"					select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
"					set @wbs_nou = ''" & vbCrLf & _
"					if @tip_WBS = 3" & vbCrLf & _
"						set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
"					else" & vbCrLf & _
"						set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
"					update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"					--Daca e DEVIZ" & vbCrLf & _
"					if @nivel = 1001 or @nivel=1005" & vbCrLf & _
"						update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"						UPDATE Structura SET WBS = @wbsParinte + @wbs_nou + '.' + CAST(Pozitie AS Varchar) where codParinte in  (select codStructura from Structura where codParinte = @codStructura)" & vbCrLf & _
"				end" & vbCrLf & _
"			end" & vbCrLf & _
"		end		" & vbCrLf & _
"" & vbCrLf & _
"	end" & vbCrLf & _
"FETCH cursorul into @codStructura" & vbCrLf & _
"end" & vbCrLf & _
"Close cursorul" & vbCrLf & _
"DEALLOCATE cursorul" & vbCrLf & _
"" & vbCrLf & _
"END" & vbCrLf & _
"" & vbCrLf & _
"END"
        ' Besides the row itself, the created trigger rewrites rows two levels down, those whose
        ' codParinte is a child of the updated row, to prefix + new code + '.' + their own
        ' Pozitie. With parent WBS "1" and Pozitie 2 under Tip_WBS 0, such a row with Pozitie 3
        ' becomes "1.2.3". In the letter and Roman branches, that statement follows an IF without
        ' BEGIN, so it runs whatever the Nivel is.
        _NrLiniiAfectate = executeNonQuery(cmd)
        ' The insert trigger disables UpdateWBSStructura while it writes WBS, so its own UPDATE of
        ' Structura skips that cursor logic, and it re-enables the trigger at the end. It handles
        ' only the row with the largest codStructura in inserted, so in a multi-row insert the
        ' other rows get no code from it. It covers Nivel 101 to 1001, updating Deviz for 1001.
        ' Unlike the update trigger, it neither handles Nivel 1005 nor changes rows further down
        ' the tree.
        cmd = "CREATE TRIGGER [dbo].[InsertWBSStructura] " & vbCrLf & _
"   ON  [dbo].[Structura] " & vbCrLf & _
"   AFTER INSERT" & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN" & vbCrLf & _
"	DISABLE TRIGGER DBO.[UpdateWBSStructura] ON dbo.Structura;" & vbCrLf & _
"	SET NOCOUNT ON;" & vbCrLf & _
"	declare @codStructura bigint" & vbCrLf & _
"	select @codStructura = max(codStructura) from inserted" & vbCrLf & _
"" & vbCrLf & _
"	declare @debug varchar(255)" & vbCrLf & _
"" & vbCrLf & _
"	declare @nivel bigint" & vbCrLf & _
"	select @nivel = nivel from inserted where codStructura = @codStructura" & vbCrLf & _
"	if (@nivel > 100 and @nivel < 1001) or @nivel = 1001" & vbCrLf & _
"	begin" & vbCrLf & _
"		declare @tip_WBS int" & vbCrLf & _
"		select @tip_WBS = tip_wbs from inserted where codStructura = @codStructura" & vbCrLf & _
"		" & vbCrLf & _
"		declare @pozitie int" & vbCrLf & _
"		select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
"		" & vbCrLf & _
"		-- daca e OBIECT sau DEVIZ" & vbCrLf & _
"		begin" & vbCrLf & _
"			declare @wbsParinte varchar(255)" & vbCrLf & _
"			select @wbsParinte = WBS from Structura where codStructura IN (Select codParinte from Structura where codStructura = @codStructura)" & vbCrLf & _
"			if @wbsParinte is null" & vbCrLf & _
"				set @wbsParinte = ''" & vbCrLf & _
"			if @wbsParinte <> ''" & vbCrLf & _
"				set @wbsParinte = @wbsParinte + '.'" & vbCrLf & _
"			declare @wbs_nou varchar(255)" & vbCrLf & _
"			--numere = 0" & vbCrLf & _
"			--litere_mici = 1" & vbCrLf & _
"			--litere_mari = 2" & vbCrLf & _
"			--cifre_romane_mici = 3" & vbCrLf & _
"			--cifre_romane_mari = 4" & vbCrLf & _
"			if @tip_WBS = 0" & vbCrLf & _
"			begin" & vbCrLf & _
"				update Structura set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
"				--Daca e DEVIZ" & vbCrLf & _
"				if @nivel = 1001" & vbCrLf & _
"					update Deviz set WBS = @wbsParinte + CAST(Pozitie AS Varchar) where codStructura = @codStructura" & vbCrLf & _
"			end" & vbCrLf & _
"			if @tip_WBS = 1 or @tip_WBS = 2" & vbCrLf & _
"			begin" & vbCrLf & _
"				set @wbs_nou = ''" & vbCrLf & _
"				while @pozitie > 0" & vbCrLf & _
"				begin" & vbCrLf & _
"					if @tip_WBS = 1" & vbCrLf & _
"						set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 0)" & vbCrLf & _
"					else" & vbCrLf & _
"						set @wbs_nou = dbo.IncrementLitere(@wbs_nou, 1)" & vbCrLf & _
"					set @pozitie = @pozitie - 1" & vbCrLf & _
"				end" & vbCrLf & _
"				update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"				--Daca e DEVIZ" & vbCrLf & _
"				if @nivel = 1001" & vbCrLf & _
"					update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"			end" & vbCrLf & _
"			if @tip_WBS = 3 or @tip_WBS = 4" & vbCrLf & _
"			begin" & vbCrLf & _
"				select @pozitie = pozitie from inserted where codStructura = @codStructura" & vbCrLf & _
"				set @wbs_nou = ''" & vbCrLf & _
"				if @tip_WBS = 3" & vbCrLf & _
"					set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 0)" & vbCrLf & _
"				else" & vbCrLf & _
"					set @wbs_Nou = dbo.ToRomanNumeral(@pozitie, 1)" & vbCrLf & _
"				update Structura set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"				--Daca e DEVIZ" & vbCrLf & _
"				if @nivel = 1001" & vbCrLf & _
"					update Deviz set WBS = @wbsParinte + @wbs_nou where codStructura = @codStructura" & vbCrLf & _
"			end" & vbCrLf & _
"		end		" & vbCrLf & _
"	end;" & vbCrLf & _
"	ENABLE TRIGGER DBO.[UpdateWBSStructura] ON dbo.Structura;" & vbCrLf & _
"END"
        ' This trigger is created after UpdateWBSStructura, the trigger it disables and re-enables
        ' by name.
        _NrLiniiAfectate = executeNonQuery(cmd)
    End Sub


End Class
