' Holds one link of the client database upgrade chain, from version 481 up to 493. Each
' sesiunea_X____Y function takes the version the database is at, runs that step's SQL through
' executeNonQuery, and recurses on the next marker version until it reaches Y, which it returns.
' Any other input throws, so a caller must pass exactly X, an intermediate marker such as
' "486.0001", or Y. getVersiuneDecimal turns "major.minor" strings into numbers that can be
' compared. Option Compare Text makes the string matching in Select Case text-based rather than
' binary.
Option Compare Text

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports DevizGeneral.ClientDBHandler
Imports ConstanteBackupAutomat
Imports DevizGeneral.Parinte
Imports GarneTo.Utilitare

Partial Public Class updateDBClient

    ''' <summary>
    ''' Follows the pattern of every step with no SQL: "481" recurses once with "482", and that call
    ''' returns "482" unchanged, so passing the target is a no-op that callers can rely on.
    ''' </summary>
    Private Function sesiunea_481____482(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "481"
                Return sesiunea_481____482("482")
            Case "482"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    ''' <summary>
    ''' Widens the name, symbol, alias and description columns of the estimate, settlement, resource
    ''' and alias tables to nvarchar(max). All the ALTER statements are sent as one batch in a
    ''' single executeNonQuery call.
    ''' </summary>
    Private Sub sesiunea_480____480_001_ValtadorAlterColumnsType()
        Dim sql$ = " ALTER TABLE Deviz ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE Decont ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE Link_Decont_Deviz ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE Structura ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE Echipament ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE EchipamentDecont ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE Echipament ALTER COLUMN Simbol nvarchar(max)
 ALTER TABLE EchipamentDecont ALTER COLUMN Simbol nvarchar(max)
 ALTER TABLE GrupResursa ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE GrupResursa ALTER COLUMN DenumireAlternativa nvarchar(max)
 ALTER TABLE GrupResursa ALTER COLUMN Simbol nvarchar(max)
 ALTER TABLE GrupResursaDecont ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE GrupResursaDecont ALTER COLUMN DenumireAlternativa nvarchar(max)
 ALTER TABLE GrupResursaDecont ALTER COLUMN Simbol nvarchar(max)
 ALTER TABLE Resursa ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE Resursa ALTER COLUMN DenumireAlternativa nvarchar(max)
 ALTER TABLE Resursa ALTER COLUMN Simbol nvarchar(max)
 ALTER TABLE ResursaDecont ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE ResursaDecont ALTER COLUMN DenumireAlternativa nvarchar(max)
 ALTER TABLE ResursaDecont ALTER COLUMN Simbol nvarchar(max)
 ALTER TABLE AliasListeResurse ALTER COLUMN Alias nvarchar(max)
 ALTER TABLE AliasManopera ALTER COLUMN Alias nvarchar(max)
 ALTER TABLE AliasMateriale ALTER COLUMN Alias nvarchar(max)
 ALTER TABLE AliasTransport ALTER COLUMN Alias nvarchar(max)
 ALTER TABLE AliasUtilaj ALTER COLUMN Alias nvarchar(max)
 ALTER TABLE AliasVariante ALTER COLUMN Alias nvarchar(max)
 ALTER TABLE Link_DosarRaportare_Structura ALTER COLUMN Denumire nvarchar(max)
 ALTER TABLE Link_DosarRaportare_Structura ALTER COLUMN Descriere nvarchar(max)"
        executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Has no SQL: "482" becomes "483", and "483" returns itself.
    ''' </summary>
    Private Function sesiunea_482____483(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "482"
                Return sesiunea_482____483("483")
            Case "483"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    Private Function sesiunea_483____484(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "483"
                Return sesiunea_483____484("484")
            Case "484"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    Private Function sesiunea_484____485(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "484"
                Return sesiunea_484____485("485")
            Case "485"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    Private Function sesiunea_485____486(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "485"
                Return sesiunea_485____486("486")
            Case "486"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' "486" moves to the intermediate marker "486.0001", and only that marker runs the rename. The
    ''' marker case returns "487" directly instead of recursing, so a run that stopped at "486.0001"
    ''' resumes with just the rename.
    ''' </summary>
    Private Function sesiunea_486____487(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "486"
                Return sesiunea_486____487("486.0001")
            Case "486.0001"
                sesiunea_486_0000____486_0001_Garvaza_renameOptRap179()
                Return "487"
            Case "487"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Rewrites two stored report-option values in Link_OptiuniRaportare_Structura, 'articolul TRA'
    ''' to 'articol' and 'resursa TRA' to 'resursa'. Running it again matches no rows, so a repeat
    ''' does nothing.
    ''' </summary>
    Private Sub sesiunea_486_0000____486_0001_Garvaza_renameOptRap179()
        Dim sql As String = _
 <![CDATA[   UPDATE Link_OptiuniRaportare_Structura 
   SET Valoare='articol' 
   WHERE Valoare ='articolul TRA']]>.Value

        executeNonQuery(sql)

        sql = _
 <![CDATA[   UPDATE Link_OptiuniRaportare_Structura 
   SET Valoare='resursa' 
   WHERE Valoare ='resursa TRA']]>.Value

        executeNonQuery(sql)
    End Sub


    Private Function sesiunea_487____488(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "487"
                Return sesiunea_487____488("488")
            Case "488"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    Private Function sesiunea_488____489(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "488"
                Return sesiunea_488____489("489")
            Case "489"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    Private Function sesiunea_489____490(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "489"
                Return sesiunea_489____490("490")
            Case "490"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function

    ''' <summary>
    ''' Unlike 486, the SQL here runs on the "490" case before the move to "490.0001". A call that
    ''' starts at "490.0001" skips the inserts and only goes on to "491".
    ''' </summary>
    Private Function sesiunea_490____491(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "490"
                sesiunea_490_0000____490_0001_Garvaza_AddRows_IndexPretReferinta()
                Return sesiunea_490____491("490.0001")
            Case "490.0001"
                Return sesiunea_490____491("491")
            Case "491"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Seeds IndexPretReferinta with 100 consecutive monthly rows and then moves rows carrying -100
    ''' onto the first new index. Because the inserts are not guarded, calling this twice would add
    ''' the months twice.
    ''' </summary>
    Private Sub sesiunea_490_0000____490_0001_Garvaza_AddRows_IndexPretReferinta()
        Const DELta = 184
        Dim sql$ = ""
        Dim data As New DateTime(2022, 7, 1)
        Dim nr%
        Dim index% = DELta
        ' Each pass adds one month and one index. For example, i=0 gives 2022-07-01 with 184, and
        ' i=99 gives 2030-10-01 with 283.
        For i = 0 To 99
            ' The date is placed in the statement as whatever text Optim.DataInString returns for
            ' it, so that function has to produce a valid SQL date literal.
            sql = " INSERT INTO IndexPretReferinta  (Data, IndexPretReferinta)  VALUES (" & Optim.DataInString(data) & "," & index & ")"
            nr = executeNonQuery(sql)
            data = data.AddMonths(1)
            index += 1
        Next

        ' Only IndiceCAEN rows for July 2022 are repointed from -100 to 184, which is the index
        ' the first insert gave that month.
        sql = "UPDATE IndiceCAEN SET PrefixData=" & DELta & " WHERE PrefixData=-100 AND YEAR(Data)=2022 AND MONTH(Data)=7"
        nr = executeNonQuery(sql)

        ' Price rows tied to -100 in the four price tables are deleted rather than repointed.
        sql = "DELETE FROM PretMaterialTehnologic WHERE IndexPretReferinta=-100"
        nr = executeNonQuery(sql)

        sql = "DELETE FROM PretManopera WHERE IndexPretReferinta=-100"
        nr = executeNonQuery(sql)

        sql = "DELETE FROM PretUtilaj WHERE IndexPretReferinta=-100"
        nr = executeNonQuery(sql)

        sql = "DELETE FROM PretTransport WHERE IndexPretReferinta=-100"
        nr = executeNonQuery(sql)

        ' Reference-index rows dated July 2022 get the same repointing from -100 to 184 as
        ' IndiceCAEN.
        sql = "UPDATE IndexReferinta SET IndexPretReferinta=" & DELta & " WHERE IndexPretReferinta=-100 AND YEAR(DataPretReferinta)=2022 AND MONTH(DataPretReferinta)=7"
        nr = executeNonQuery(sql)

    End Sub

    Private Function sesiunea_491____492(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "491"
                Return sesiunea_491____492("492")
            Case "492"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Has no SQL: "492" becomes "493", and "493" returns itself.
    ''' </summary>
    Private Function sesiunea_492____493(versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "492"
                Return sesiunea_492____493("493")
            Case "493"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
    ''' <summary>
    ''' Exposes the value of _updateReusit as read-only.
    ''' </summary>
    Public ReadOnly Property updateReusit As Boolean
        Get
            Return _updateReusit
        End Get
    End Property

    ''' <summary>
    ''' Puts the major part in the hundred-thousands and adds the minor part. For example,
    ''' "486.0001" gives 486*100000+1 = 48600001 and "490" gives 49000000. The ordering holds only
    ''' while minor parts stay below 100000.
    ''' </summary>
    Private Function getVersiuneDecimal(versiuneStr As String) As Long
        Dim v As Long
        Dim vectorStr() As String = versiuneStr.Split("."c)
        ' CInt and the multiply work in Integer, so a major part above 21474 overflows. A
        ' non-numeric or empty part throws.
        v = CInt(vectorStr(0)) * 100000
        ' Any segment after the second is ignored, and a version with no dot contributes a minor
        ' part of 0.
        If vectorStr.Length > 1 Then
            v += CInt(vectorStr(1))
        End If
        Return v
    End Function
End Class
