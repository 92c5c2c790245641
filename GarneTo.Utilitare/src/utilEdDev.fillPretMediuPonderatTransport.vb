' Builds and runs SQL Server statements over estimate data. fillPretMediuPonderatTransport
' assembles one SELECT ... INTO from string fragments for transport price, quantity and type. It
' runs that statement in its own transaction, after dropping the previous result table.
' SetareGrupeMaterialeDinSurse copies material-group data onto resource rows through a command the
' caller supplies.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms
Imports SpreadsheetGear


Partial Public Class utilEdDev
	  
#Region "Functii Import/Export folii de INTRARI MATERIALE"
	''' <summary>
	''' coloanaSelectComasare and coloanaComasare are SQL fragments in which ALIASRESURSA becomes
	''' RM. The outer query sums quantity and quantity times unit price per caller group, so
	''' Valoare/Cantitate gives the weighted average price. For example, 10 at 5 and 30 at 7 give
	''' Cantitate 40 and Valoare 260, an average of 6.5.
	''' </summary>
	Private Shared Sub fillPretMediuPonderatTransport(ByVal coduriDeviz As String, ByVal coloanaSelectComasare As String, ByVal coloanaComasare As String, ByVal conditieJoinInterogareComasare As String)
		Dim conexiune As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
		Dim criptareDeviz As String
		Dim comandSql As SqlCommand

		' Since this stays empty, every Length > 0 branch below yields "": no codDecont join terms
		' are added and the currency test reads R.Moneda.
		criptareDeviz = ""

		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		' TABELA TEMPORARA UTILIZATA PENTRU SURSE - PRESPECIFICAREA PARAMETRILOR:
		' 1. Toate sursele client si ofertant
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Dim sqlScop As String = getSQLSCorpDeviz(coduriDeviz, criptareDeviz, "NULL", "")

		' Both flags are true, but the terms they add multiply a column by 0, so ISNULL gives 0
		' and the factor (1+0/100) is 1.
		Dim existaCoeficientTransport As Boolean = True
		Dim existaCoeficientManopera As Boolean = True

		Dim utilizareDenumire As Boolean = False

		Dim coeficientTransport As String = "ISNULL(CD.Cantitate,0)"

		'' OBIECTE ##################################################################
		Dim denumireResursa As String = "Resursa"
		Dim denumireDeviz As String = "Deviz"
		Dim denumireRecapitulatie As String = "Recapitulatie"
		Dim denumireGrupaResursa As String = "GrupResursa"
		'' OBIECTE ##################################################################

		Dim denumireTransport As String = _
		"   CASE WHEN GR.Simbol LIKE 'TRB22%'" & _
		"   THEN 'Transport mecanic'" & _
		"   ELSE " & _
		"       CASE WHEN GR.Simbol LIKE 'TRB%'" & _
		"       THEN 'Transport manual'" & _
		"       ELSE " & _
		"           CASE WHEN GR.Simbol LIKE 'TRI%'" & _
		"           THEN 'Transport manual'" & _
		"           ELSE " & _
		"               CASE WHEN GR.Simbol LIKE 'TRA%'" & _
		"               THEN 'Transport rutier'" & _
		"               ELSE ''" & _
		"               END" & _
		"           END" & _
		"       END" & _
		"   END" ' AS TipTransport 
		' A zero or NULL distance counts as 1. For example, PretUnitarTransport 100 over distance
		' 20 gives 5 in lei; in another currency with cursEuro 5 it gives 1.
		Dim pretTransport As String = "(GR.PretUnitarTransport/ISNULL(CASE WHEN GR.DistantaParcursa=0 THEN NULL ELSE GR.DistantaParcursa END,1)*(1+" _
		& IIf(existaCoeficientTransport, "ISNULL(CD.IdxDB4*0,0)", 0).ToString _
		& "/100)*(CASE WHEN R." _
		& IIf(criptareDeviz.Length > 0, "Decontare", "").ToString _
		& "Moneda='lei' THEN 1 ELSE 1/ISNULL(D.cursEuro, 1) END))"

		' For example, Cantitate 10 with cntDB 2 gives 5; a NULL cntDB divides by 1 and a NULL
		' Cantitate counts as 0.
		Dim cantitateTransport As String = "(" & coeficientTransport & ")/ISNULL(CD.cntDB,1)*(1+" _
		& IIf(existaCoeficientManopera, _
			 "ISNULL(" & IIf(criptareDeviz.Length = 0, "CD.SporDB4*0", "0").ToString & ",0)" _
			 , 0).ToString _
			& "/100)"

		' The same price text is used in both SELECT and GROUP BY. SQL Server accepts the selected
		' expression only if it matches the grouped one, so the two must stay identical.
		Dim PretMedTr As String = pretTransport
		' The name is fixed, so each call replaces the previous result and all callers share one
		' table.
		Dim TbPretMedTr As String = "xxxPretMediuPonderatTransport"

		'' ----------------------------------------------------------------------------------------------------------------------
		' CREAZA FOLIILE MATERIALE MEDII PONDERATE
		'' ----------------------------------------------------------------------------------------------------------------------
		Dim cmmSQLExe As String
		' The inner query keeps only Tip 4 rows and yields one row per symbol, price, name, unit,
		' currency and distance. OreFunctionare is distance/50, so 100 gives 2. The TipTransport
		' CASE tests TRB22 before TRB, so TRB22 codes are labelled mechanical rather than manual.
		cmmSQLExe = "  SELECT MAX(RM.codResursa) As codResursa," & Replace(coloanaSelectComasare, "ALIASRESURSA", "RM") & ", " & _
		"        SUM(RM.Cantitate) As Cantitate, SUM(RM.Cantitate*RM.PretUnitar) As Valoare" & vbNewLine & _
		"  INTO " & TbPretMedTr & vbNewLine & _
		"  FROM ( " & vbNewLine & _
		"   SELECT MAX(R.codResursa) AS codResursa, GR.Simbol As Cod, " & vbNewLine & _
		"       SUM(" & cantitateTransport & ") AS Cantitate, " & vbNewLine & _
		"       " & PretMedTr & " AS PretUnitar, " & vbNewLine & _
		"       GR.DenumireAlternativa AS DenumireAlternativa, " & vbNewLine & _
		"       GR.DenumireAlternativa AS Termen, " & vbNewLine & _
		"       GR.UM, R.Moneda, " & vbNewLine & _
		"       ISNULL(CASE WHEN GR.DistantaParcursa=0 THEN NULL ELSE GR.DistantaParcursa END,1) AS Distanta, " & vbNewLine & _
		"       ISNULL(CASE WHEN GR.DistantaParcursa=0 THEN NULL ELSE GR.DistantaParcursa END,1)/50 AS OreFunctionare, " & vbNewLine & _
		"       " & denumireTransport & " AS TipTransport " & vbNewLine & _
		"   FROM (" & sqlScop & ") AS CD " & vbNewLine & _
		"	    INNER JOIN " & denumireResursa & " R" & vbNewLine & _
		"	         ON CD.Tip        = R.Tip" & vbNewLine & _
		"	        AND CD.codResursa = R.codResursa " & vbNewLine & _
		"	        AND CD.codDeviz   = R.codDeviz" & _
			   IIf(criptareDeviz.Length > 0, vbNewLine & _
		  "	        AND CD.codDecont  = R.codDecont ", "").ToString & vbNewLine & _
		"       INNER JOIN " & denumireDeviz & " D" & vbNewLine & _
		"	         ON R.codDeviz  = D.codDeviz" & _
			   IIf(criptareDeviz.Length > 0, vbNewLine & _
		  "	        AND R.codDecont = D.codDecont ", "").ToString & vbNewLine & _
		"       INNER JOIN " & denumireGrupaResursa & " GR" & vbNewLine & _
		"	         ON GR.codGrupResursa = CD.codGrupResursa" & vbNewLine & _
		"	        AND GR.PozitieInDeviz = CD.Poz_0" & vbNewLine & _
		"	        AND GR.codDeviz       = CD.codDeviz" & _
			   IIf(criptareDeviz.Length > 0, vbNewLine & _
		  "	        AND GR.codDecont      = CD.codDecont ", "").ToString & vbNewLine & _
		"       LEFT JOIN " & denumireRecapitulatie & " RC" & vbNewLine & _
		"	         ON RC.codDeviz  = CD.codDeviz" & _
			   IIf(criptareDeviz.Length > 0, vbNewLine & _
		  "	        AND RC.codDecont = CD.codDecont ", "").ToString & vbNewLine & _
		"   WHERE CD.Tip=4" & vbNewLine & _
		"   GROUP BY GR.Simbol, " & vbNewLine & _
		"       " & pretTransport & ", " & vbNewLine & _
		"       GR.Denumire, " & vbNewLine & _
		"       GR.DenumireAlternativa, " & vbNewLine & _
		"       GR.UM, " & vbNewLine & _
		"       R.Moneda, " & vbNewLine & _
		"       GR.DistantaParcursa ) As RM " & vbNewLine & _
		" GROUP BY " & Replace(coloanaComasare, "ALIASRESURSA", "RM")
		' SELECT INTO fails if the table already exists, so the old table is dropped first. An
		' error, for example when no table exists yet, is ignored. The drop runs outside the
		' transaction opened below.
		Try
			utilDB.executeNonQuery("DROP TABLE " & TbPretMedTr)
		Catch ex As Exception

		End Try

		conexiune.Open()
		Dim tranz As SqlTransaction
		tranz = conexiune.BeginTransaction

		comandSql = New SqlCommand(cmmSQLExe, conexiune, tranz)
		' The command waits as many seconds as the connection string allows for connecting.
		comandSql.CommandTimeout = conexiune.ConnectionTimeout
		Dim returnValue As Integer
		Try
			' If execution throws, Commit is skipped, the Finally rollback undoes the work and the
			' exception reaches the caller.
			returnValue = comandSql.ExecuteNonQuery()
			tranz.Commit()
		Finally
			' After a successful Commit, Rollback throws an InvalidOperationException, which is
			' swallowed here; the connection is closed in every case.
			Try
				tranz.Rollback()
			Catch
			End Try
			conexiune.Close()
		End Try
	End Sub

	Public Enum tipSalvare As Integer
		salvare = 0
		salvareCa = 1
	End Enum

	''' <summary>
	''' Several names share a value: articol, CaNormaNoua and Copii equal Varianta (0), and
	''' NormeCompuse equals NormaCompusa (1). Code comparing values cannot tell these names apart.
	''' </summary>
	Public Enum TipSalvareIndicatoareCa As Integer
		Varianta = 0
		NormaCompusa = 1
		FaraAdaugare = 2
		articol = Varianta
		ARTICOLE = 4
		CaNormaNoua = Varianta
		Copii = Varianta
		NormeCompuse = NormaCompusa
	End Enum

	''' <summary>
	''' Where a settlement's line comes from. The estimate's lines, as the attach copies them and the
	''' realized view shows them (Deviz, Realizat), are Ofertare; the lines added in the settlement,
	''' as its supplementary view shows them (Suplimentar, Suplimentat), are Adaugare.
	''' </summary>
	Public Enum tipProvenientaArticol As Long
		Ofertare = 0
		Adaugare = 1
		Deviz = Ofertare
		DinExterior = 3
		NedefinitInca = 4
		Realizat = Ofertare
		Resursa = 6
		Suplimentar = Adaugare
		Suplimentat = Adaugare
	End Enum

	''' <summary>
	''' The caller's command carries the connection and any transaction; the statement runs with a
	''' 180-second timeout. Only rows with Tip 1 and a nonzero codSursa that match a link-table
	''' material are updated. If one material links to several groups, this UPDATE ... FROM does not
	''' determine which group's values are kept.
	''' </summary>
	Public Shared Sub SetareGrupeMaterialeDinSurse(ByRef cmm As SqlCommand, ByVal coduriDeviz As String)
		Dim sqlCmd As String = _
		"	UPDATE Resursa" & vbNewLine & _
		"	SET   codGrupaMateriale          = GM.codGrupaMateriale" & vbNewLine & _
		"		, SimbolGrupaMateriale       = GM.codEx" & vbNewLine & _
		"		, DenumireTransport          = GM.DenumireTransport" & vbNewLine & _
		"		, DenumireTransportArticulat = GM.DenumireTransportArticulat" & vbNewLine & _
		"		, DenumireGrupaMateriale     = GM.DenumireGrupa" & vbNewLine & _
		"		, DenumireGrupaArticulat     = GM.DenumireGrupaArticulat" & vbNewLine & _
		"	FROM Link_MaterialTehnologic_GrupeMateriale AS LMTGM" & vbNewLine & _
		"		INNER JOIN GrupeMateriale AS GM" & vbNewLine & _
		"			 ON LMTGM.codGrupaMateriale = GM.codGrupaMateriale " & vbNewLine & _
		"		INNER JOIN Resursa" & vbNewLine & _
		"			 ON LMTGM.codMaterial = Resursa.codSursa" & vbNewLine & _
		"	WHERE Resursa.codSursa<>0 " & vbNewLine & _
		"		AND Resursa.Tip = 1 "

		' coduriDeviz is spliced in as a comma list; an empty string updates rows of every
		' estimate.
		If coduriDeviz.Length > 0 Then
			sqlCmd &= vbNewLine & _
			"       AND codDeviz IN(" & coduriDeviz & ")"
		End If
		' The caller's timeout is restored even when the update throws, so later uses of cmm keep
		' their own setting.
		Dim oldTimeOut As Integer = cmm.CommandTimeout
		Try
			utilDB.executeNonQuery(sqlCmd, cmm, 180)
		Finally
			cmm.CommandTimeout = oldTimeOut
		End Try
	End Sub

#End Region

End Class
