' Keeps the SQL Server connection settings that are read from the registry through
' clsFormatareCheckBox.regKey_DevizD_Value in shared fields, and builds connection strings from
' them. The caleServer getter must run before the rest, because it loads the server name,
' authentication mode, user and password. Next the denumireBazaDate getter checks and caches the
' database name, and only then do the parameterless helpers get a non-empty connection string.
' Those two getters report failure by returning one of the marker strings below instead of a name,
' and the connection string builders treat those markers like an empty value. The rest of the
' class is ADO.NET execute and fill wrappers, SQL text builders, code generators, schema repairs,
' database attaching and Excel import and export through SpreadsheetGear.
Imports GarneTo.FormatareControale

Public Class utilDB
    Public Shared codUtilizatorLogatBazaDate As Integer
    Public Const _dimensiuneAtentieBD As Double = 3.9

    ''' <summary>
    ''' Stored as a number under the registry value ServerAuthenticationMode and cast back at the
    ''' caleServer getter. Every connection string builder below switches on it and returns "" for
    ''' any other number.
    ''' </summary>
    Public Enum TipAutentificare As Long
        Windows_Authentication = 0
        SQL_Server_AUthentication = 1
    End Enum
    ''' <summary>
    ''' Filled by the caleServer getter or by the public properties at the end of the region below,
    ''' and read by every connection string builder, so whichever ran last decides the credentials
    ''' used.
    ''' </summary>
    Private Shared _ServerAuthenticationMode As TipAutentificare
    Private Shared _ServerUserName As String
    Private Shared _ServerPassword As String

    ''' <summary>
    ''' Stays "" until a caleServer getter call succeeds, and while it is ""
    ''' dataBaseConnectionString returns "", so every helper that builds its own connection depends
    ''' on that call having happened.
    ''' </summary>
    Private Shared _caleServer As String = ""
    Private Shared _denumireBazaDate As String = ""
    ''' <summary>
    ''' Appended as the Pooling value to every SQL Server connection string this class builds.
    ''' </summary>
    Private Shared _poolingString As String = "true"

#Region "Mesaje tratate in aceasta clasa"
    ''' <summary>
    ''' These fixed codes are returned in place of a server or database name, so callers compare
    ''' results against these properties. Because they are also accepted as "forced" names, the
    ''' builders below can be handed a failed result and still fall back to the cached name.
    ''' </summary>
    Public Shared ReadOnly Property unableDrop() As String
        Get
            Return "nodrop"
        End Get
    End Property
    Public Shared ReadOnly Property unableCreate() As String
        Get
            Return "nocreate"
        End Get
    End Property
    Public Shared ReadOnly Property unableOpenServerCNN() As String
        Get
            Return "noopenservercnn"
        End Get
    End Property
    Public Shared ReadOnly Property unableCloseServerCNN() As String
        Get
            Return "nocloseservercnn"
        End Get
    End Property
    Public Shared ReadOnly Property serverNespecificat() As String
        Get
            Return "noserver"
        End Get
    End Property
    Public Shared ReadOnly Property DBNespecificat() As String
        Get
            Return "noDB"
        End Get
    End Property
    Public Shared ReadOnly Property unableOpenDBCNN() As String
        Get
            Return "noopendbcnn"
        End Get
    End Property
    Public Shared ReadOnly Property unableCloseDBCNN() As String
        Get
            Return "noclosedbcnn"
        End Get
    End Property
    Public Shared ReadOnly Property unableQueryDB() As String
        Get
            Return "noquerydb"
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Builds a server-level string with no Initial Catalog. For example, with caleServerFortat
    ''' "noserver", _caleServer "PC1\SQLEXPRESS", Windows mode and the default timeout, the result
    ''' is "Data Source=PC1\SQLEXPRESS;Integrated Security=SSPI;Connection TimeOut=60;Pooling=true".
    ''' </summary>
    Public Shared ReadOnly Property serverConnectionString(Optional ByVal caleServerFortat As String = "", Optional ByVal connectionTimeOut As Integer = 60) As String
        Get
            ' A blank forced path, or one of the server marker codes, is replaced by the cached
            ' path; a non-marker value is used as given, which is how the caleServer getter probes
            ' a name before caching it.
            Dim caleServerFolosit As String = caleServerFortat.Trim
            Select Case caleServerFolosit
                Case "", serverNespecificat, unableDrop, unableCreate, unableOpenServerCNN, unableCloseServerCNN
                    caleServerFolosit = _caleServer.Trim
            End Select
            If caleServerFolosit = "" Then Return ""
            ' The mode comes from the shared field, so the caleServer getter (or the
            ' ServerAuthenticationMode setter) must have run first; any value other than 0 or 1
            ' falls through to the final Return "".
            Select Case _ServerAuthenticationMode
                Case TipAutentificare.Windows_Authentication
                    Return "Data Source=" & caleServerFolosit & ";Integrated Security=SSPI;Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
                Case TipAutentificare.SQL_Server_AUthentication
                    Return "Data Source=" & caleServerFolosit & ";User ID=" & _ServerUserName & ";Password=" & _ServerPassword & ";Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
            End Select
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Same format as serverConnectionString, but every part comes from the arguments: no trimming,
    ''' no marker fallback and no check for an empty server. Only the pooling value is shared with
    ''' the other builders.
    ''' </summary>
    Public Shared ReadOnly Property serverConnectionStringTesting(ByVal caleServer As String, ByVal connectionTimeOut As Integer, ByVal TipAutentif As TipAutentificare, ByVal ServerUserName As String, ByVal ServerPassword As String) As String
        Get
            Select Case TipAutentif
                Case TipAutentificare.Windows_Authentication
                    Return "Data Source=" & caleServer & ";Integrated Security=SSPI;Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
                Case TipAutentificare.SQL_Server_AUthentication
                    Return "Data Source=" & caleServer & ";User ID=" & ServerUserName & ";Password=" & ServerPassword & ";Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
            End Select
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' The getter returns the trimmed NumeServer registry value or a marker code. Along the way it
    ''' reloads the authentication mode, user and password into the shared fields, even when it
    ''' later fails the rights test. It updates _caleServer only on success.
    ''' </summary>
    Public Shared Property caleServer(ByVal testareDrepturiServer As Boolean) As String
        Get
            Dim serverCheie As String = CStr(clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer")).Trim
            ' A missing key, a missing value or an empty string all give serverNespecificat before
            ' anything else is read, so the credential fields keep their previous contents in that
            ' case.
            Select Case serverCheie
                Case "", clsFormatareCheckBox.noRegistryString, clsFormatareCheckBox.noValueString
                    Return serverNespecificat
            End Select

            ' The registry value is passed through Optim.getLongValue with 0 as the second
            ' argument, so Windows authentication is the mode when that helper hands back its
            ' fallback.
            _ServerAuthenticationMode = CType(Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("", "ServerAuthenticationMode"), 0L), TipAutentificare)
            _ServerUserName = clsFormatareCheckBox.regKey_DevizD_Value("", "ServerUserName").ToString
            _ServerPassword = clsFormatareCheckBox.regKey_DevizD_Value("", "ServerPassword").ToString

            ' The registry helper's "no key" and "no value" strings are cleared so they never end
            ' up as User ID or Password in a connection string.
            If _ServerUserName = clsFormatareCheckBox.noValueString Or _ServerUserName = clsFormatareCheckBox.noRegistryString Then
                _ServerUserName = ""
            End If
            If _ServerPassword = clsFormatareCheckBox.noValueString Or _ServerPassword = clsFormatareCheckBox.noRegistryString Then
                _ServerPassword = ""
            End If

            ' Rights test: open with a 5-second timeout, then try to drop any leftover test
            ' database, create it and drop it again. Open failure gives unableOpenServerCNN,
            ' create failure gives unableCreate and final drop failure gives unableDrop. None of
            ' these paths reaches the caching step at the end.
            If testareDrepturiServer Then
                Dim cnnS As New SqlClient.SqlConnection(serverConnectionString(serverCheie, 5))

                Try
                    cnnS.Open()
                    Dim cmmS As New SqlClient.SqlCommand("", cnnS)
                    ' The command inherits the connection's timeout, which is the 5 seconds
                    ' requested above.
                    cmmS.CommandTimeout = cnnS.ConnectionTimeout
                    Try
                        ' Errors from this first drop are ignored on purpose: it only clears a
                        ' test database left behind by an earlier run, and normally there is none
                        ' to drop.
                        cmmS.CommandText = "DROP DATABASE xxxxxxxx"
                        Try
                            cmmS.ExecuteNonQuery()
                        Catch ex As Exception
                            ' nici etapa 1
                        End Try
                    Catch exS As Exception
                        ' nici etapa 1
                    End Try
                    ' Create and the following drop must both succeed for the login to count as
                    ' having the rights; the connection is closed explicitly before each early
                    ' return.
                    cmmS.CommandText = "CREATE DATABASE xxxxxxxx"
                    Try
                        cmmS.ExecuteNonQuery()
                        cmmS.CommandText = "DROP DATABASE xxxxxxxx"
                        Try
                            cmmS.ExecuteNonQuery()
                        Catch ex As Exception
                            cmmS.Connection.Close()
                            Return unableDrop
                        End Try
                    Catch ex As Exception
                        cmmS.Connection.Close()
                        Return unableCreate
                    End Try
                Catch ex As Exception
                    Return unableOpenServerCNN
                End Try
                ' Closing is checked separately, so a close failure yields unableCloseServerCNN
                ' even though all the SQL steps passed.
                Try
                    cnnS.Close()
                Catch ex As Exception
                    Return unableCloseServerCNN
                End Try
            End If

            ' Only a name that passed every check reaches the cache used by
            ' dataBaseConnectionString.
            _caleServer = serverCheie
            Return serverCheie
        End Get
        Set(ByVal value As String)
            ' The setter writes the new name to the registry, then re-reads it through the getter
            ' with the same testing flag. If the getter's result differs from value (for example
            ' "noopenservercnn" when the server cannot be reached under testing), the old registry
            ' value and cache are restored.
            Dim ValoareInAceasta As String = CStr(clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer")).Trim

            clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer") = value.Trim
            ' Calling the getter here also reloads the authentication settings and, on success,
            ' sets _caleServer.
            If caleServer(testareDrepturiServer) <> value Then
                clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer") = ValoareInAceasta.Trim
                _caleServer = ValoareInAceasta.Trim
            End If
            ' Whatever path was taken, the cache is finally reloaded from the registry, so it
            ' matches what is stored there.
            _caleServer = clsFormatareCheckBox.regKey_DevizD_Value("", "NumeServer").ToString
        End Set
    End Property

    ''' <summary>
    ''' Overload chain: no name means the cached database name, and no timeout means 260 seconds.
    ''' </summary>
    Public Shared ReadOnly Property dataBaseConnectionString() As String
        Get
            Return dataBaseConnectionString("")
        End Get
    End Property

    Public Shared ReadOnly Property dataBaseConnectionString(ByVal denumireDBFortat As String) As String
        Get
            Return dataBaseConnectionString(denumireDBFortat, 260) ' In principiu, e blocul de start-up pe server
        End Get
    End Property
    ''' <summary>
    ''' Like serverConnectionString, but the server always comes from _caleServer. A blank name or
    ''' one of the database marker codes falls back to _denumireBazaDate. For example, with "noDB",
    ''' a cached name "Deviz" and a cached server "PC1", Windows mode and the default 260 seconds
    ''' give "Data Source=PC1;Initial Catalog=Deviz;Integrated Security=SSPI;Connection
    ''' TimeOut=260;Pooling=true".
    ''' </summary>
    Public Shared ReadOnly Property dataBaseConnectionString(ByVal denumireDBFortat As String, ByVal connectionTimeOut As Integer) As String
        Get
            Dim denumireFolosita As String = denumireDBFortat
            Select Case denumireFolosita
                Case "", DBNespecificat, unableCloseDBCNN, unableOpenDBCNN, unableQueryDB
                    denumireFolosita = _denumireBazaDate
            End Select
            ' An empty result here means the caleServer and denumireBazaDate getters have not yet
            ' succeeded; a SqlConnection built on "" cannot be opened.
            If denumireFolosita = "" Or _caleServer = "" Then Return ""
            Select Case _ServerAuthenticationMode
                Case TipAutentificare.Windows_Authentication
                    Return "Data Source=" & _caleServer & ";Initial Catalog=" & denumireFolosita & ";Integrated Security=SSPI;Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
                Case TipAutentificare.SQL_Server_AUthentication
                    Return "Data Source=" & _caleServer & ";Initial Catalog=" & denumireFolosita & ";User ID=" & _ServerUserName & ";Password=" & _ServerPassword & ";Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
            End Select
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' Test variant that takes server, database, timeout and credentials from the arguments, with
    ''' no fallback and no emptiness check; only the pooling value is shared.
    ''' </summary>
    Public Shared ReadOnly Property dataBaseConnectionTesting(ByVal caleServer As String, ByVal denumireDBFortat As String, ByVal connectionTimeOut As Integer, ByVal TipAutentif As TipAutentificare, ByVal ServerUserName As String, ByVal ServerPassword As String) As String
        Get
            Select Case TipAutentif
                Case TipAutentificare.Windows_Authentication
                    Return "Data Source=" & caleServer & ";Initial Catalog=" & denumireDBFortat & ";Integrated Security=SSPI;Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
                Case TipAutentificare.SQL_Server_AUthentication
                    Return "Data Source=" & caleServer & ";Initial Catalog=" & denumireDBFortat & ";User ID=" & ServerUserName & ";Password=" & ServerPassword & ";Connection TimeOut=" & connectionTimeOut & ";Pooling=" & _poolingString
            End Select
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' The getter returns the trimmed NumeBazaDate registry value after proving that a connection
    ''' can be opened and a query run against its Versiune table. It returns a marker code otherwise
    ''' and caches the name only on success.
    ''' </summary>
    Public Shared Property denumireBazaDate() As String
        Get
            Dim denumireAceasta As String = CStr(clsFormatareCheckBox.regKey_DevizD_Value("", "NumeBazaDate")).Trim
            Select Case denumireAceasta
                Case "", clsFormatareCheckBox.noRegistryString, clsFormatareCheckBox.noValueString
                    Return DBNespecificat
            End Select

            ' The string uses the current _caleServer and authentication fields, so the caleServer
            ' getter must have succeeded first, or this connection has an empty connection string
            ' and every attempt fails.
            Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString(denumireAceasta, 25))
            Dim seEncearca As Integer
            ' Attempt 1 fails: if the ServerLocal registry flag is set, the server name is
            ' rewritten for this machine and the connection rebuilt. Attempt 2 runs the startup
            ' batch file first and then retries, and a second open failure returns
            ' unableOpenDBCNN. A query failure on any attempt returns unableQueryDB.
            While True
                seEncearca += 1
                If seEncearca > 1 Then
                    startSQLGarneto()
                End If
                Try
                    cnn.Open()
                    Dim cmm As New SqlClient.SqlCommand("", cnn) With {.CommandTimeout = cnn.ConnectionTimeout}
                    cmm.CommandText = "SELECT COUNT(*) FROM Versiune"
                    Try
                        ' Only the absence of an exception counts here; the returned count is not
                        ' looked at.
                        Dim f = cmm.ExecuteNonQuery()
                        Exit While
                    Catch exQ As Exception
                        Return unableQueryDB
                    Finally
                        ' Runs both on the Exit While path and on the unableQueryDB return, so the
                        ' connection is never left open after a successful open.
                        cnn.Close()
                    End Try
                Catch ex As Exception
                    ' After a failed open on the first attempt, the loop always goes round again;
                    ' only the connection and server name may change.
                    If seEncearca = 1 Then
                        ' ex.Message: cannot open database requested by the login. The login failed.Login failed for user XYZ
                        Dim tipParametruRegistry As String = "NumeServer"
                        Dim keyTipParametruRegistry As String = "ServerLocal"
                        Dim caleServer As String = utilDB.caleServer(False)
                        Dim localIsChecked As Boolean = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("", keyTipParametruRegistry), False)

                        If localIsChecked Then
                            Dim powerServer As String

                            powerServer = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("", tipParametruRegistry))
                            Dim identificata As String = ""
                            ' Keeps the instance or port suffix from the first backslash or comma.
                            ' For example, a stored "OLDPC\SQLEXPRESS" on a machine named PC7
                            ' becomes "PC7\SQLEXPRESS", "SRV,1433" becomes "PC7,1433", and a plain
                            ' "SRV" becomes "PC7".
                            If powerServer.IndexOfAny("\,".ToCharArray) > -1 Then identificata = powerServer.Substring(powerServer.IndexOfAny("\,".ToCharArray))
                            Dim serverAfisat As String = My.Computer.Name & identificata
                            ' With testing off, the setter stores this name in the registry and
                            ' sets _caleServer to it, so the rebuilt connection string on the next
                            ' line points at the local machine.
                            utilDB.caleServer(False) = serverAfisat
                            cnn = New SqlClient.SqlConnection(dataBaseConnectionString(denumireAceasta, 30))
                        End If
                    ElseIf seEncearca > 1 Then
                        Return (unableOpenDBCNN)
                    End If
                End Try
            End While

            ' Reached only through Exit While, meaning the open and the query both succeeded.
            _denumireBazaDate = denumireAceasta
            Return denumireAceasta

        End Get
        Set(ByVal value As String)
            ' The setter stores the trimmed value, then re-reads it through the getter, which runs
            ' the full open-and-query check. If that does not give value back, the old registry
            ' value is restored.
            Dim ValoareInAceasta As String = CStr(clsFormatareCheckBox.regKey_DevizD_Value("", "NumeBazaDate")).Trim

            clsFormatareCheckBox.regKey_DevizD_Value("", "NumeBazaDate") = value.Trim
            ' The plain And evaluates both sides, so the getter always runs. An empty value skips
            ' the restore, which leaves "" in the registry and clears the cached name.
            If denumireBazaDate <> value And value <> "" Then
                clsFormatareCheckBox.regKey_DevizD_Value("", "NumeBazaDate") = ValoareInAceasta.Trim
            End If

            ' The cache is reloaded from the registry whether or not the value was restored.
            _denumireBazaDate = clsFormatareCheckBox.regKey_DevizD_Value("", "NumeBazaDate").ToString
        End Set
    End Property

    ''' <summary>
    ''' Exposes the mode as Long. The setter casts without a range check, and any value other than 0
    ''' or 1 makes every connection string builder return "".
    ''' </summary>
    Public Shared Property ServerAuthenticationMode() As Long
        Get
            Return CLng(_ServerAuthenticationMode)
        End Get
        Set(ByVal value As Long)
            _ServerAuthenticationMode = CType(value, TipAutentificare)
        End Set
    End Property
    Public Shared Property ServerUserName() As String
        Get
            Return _ServerUserName
        End Get
        Set(ByVal value As String)
            _ServerUserName = value
        End Set
    End Property
    Public Shared Property ServerPassword() As String
        Get
            Return _ServerPassword
        End Get
        Set(ByVal value As String)
            _ServerPassword = value
        End Set
    End Property

    ''' <summary>
    ''' Jet OLE DB string for dBASE IV files. caleDB is the folder holding the .dbf files, since
    ''' each file there is one table.
    ''' </summary>
    Public Shared ReadOnly Property dBaseConnectionStringOLEDB(ByVal caleDB As String) As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & caleDB & ";Extended Properties=dBASE IV;User ID=Admin;Password="
        End Get
    End Property
    ''' <summary>
    ''' ODBC dBase driver string. The folder serves as both the default directory and the place of
    ''' the 1.dsn file named in filedsn.
    ''' </summary>
    Public Shared ReadOnly Property dBaseConnectionStringODBC(ByVal caleDB As String) As String
        Get
            Return "Driver={Driver do Microsoft dBase (*.dbf)};collatingsequence=ASCII;defaultdir=" & caleDB & ";deleted=0;driverid=533;fil=dBase 5.0;filedsn=" & caleDB & "\1.dsn;maxbuffersize=2048;maxscanrows=8;pagetimeout=5;safetransactions=0;statistics=0;threads=3;uid=admin;usercommitsync=Yes"
        End Get
    End Property


#Region "Class DB ADO.NET Functions"

    ''' <summary>
    ''' Opens the connection that is passed in, so it must be closed on entry, and closes it in
    ''' Finally even when the command throws. The command timeout copies the connection's
    ''' ConnectionTimeout, 260 seconds for the default database string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeNonQuery(ByVal sqlString As String, ByRef cnn As SqlClient.SqlConnection) As Integer
        Dim cmm As New SqlClient.SqlCommand(sqlString, cnn) With {.CommandTimeout = cnn.ConnectionTimeout}
        Try
            cmm.Connection.Open()
            Return cmm.ExecuteNonQuery()
        Finally
            cmm.Connection.Close()
        End Try
    End Function
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeNonQuery(ByVal sqlString As String, ByRef cnn As SqlClient.SqlConnection, ByVal TimeOut As Integer) As Integer
        Dim cmm As New SqlClient.SqlCommand(sqlString, cnn) With {.CommandTimeout = TimeOut}
        Try
            cmm.Connection.Open()
            Return cmm.ExecuteNonQuery()
        Finally
            cmm.Connection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Command overloads neither open nor close anything: the caller owns the connection state, the
    ''' transaction and any parameters. Only CommandText is overwritten.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeNonQuery(ByVal sqlString As String, ByRef cmm As SqlClient.SqlCommand) As Integer
        Try
            cmm.CommandText = sqlString
            Return cmm.ExecuteNonQuery()
        Finally
        End Try
    End Function
    ''' <summary>
    ''' The new timeout stays on the caller's command for later calls too.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeNonQuery(ByVal sqlString As String, ByRef cmm As SqlClient.SqlCommand, ByVal timeOut As Integer) As Integer
        Try
            cmm.CommandText = sqlString
            cmm.CommandTimeout = timeOut
            Return cmm.ExecuteNonQuery()
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Uses the default database string, so the server and database getters must already have
    ''' succeeded. Opens and closes its own connection for this single statement.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeNonQuery(ByVal sqlString As String) As Integer
        Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim cmm As New SqlClient.SqlCommand(sqlString, cnn) With {.CommandTimeout = cnn.ConnectionTimeout}
        Try
            cmm.Connection.Open()
            Return cmm.ExecuteNonQuery()
        Finally
            cmm.Connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Returns the first column of the first row. As ADO.NET does, this is Nothing when there are
    ''' no rows and DBNull when that value is NULL, which is why callers pass the result through
    ''' Optim conversion helpers.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeScalar(ByVal sqlString As String, ByRef cnn As SqlClient.SqlConnection) As Object
        Dim cmm As New SqlClient.SqlCommand(sqlString, cnn) With {.CommandTimeout = cnn.ConnectionTimeout}
        Try
            cmm.Connection.Open()
            Return cmm.ExecuteScalar()
        Finally
            cmm.Connection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Runs on the command's existing connection and transaction, which must already be open.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeScalar(ByVal sqlString As String, ByRef cmm As SqlClient.SqlCommand) As Object
        cmm.CommandText = sqlString
        Return cmm.ExecuteScalar()
    End Function
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeScalar(ByVal strSql As String) As Object
        Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim cmm As New SqlClient.SqlCommand(strSql, cnn) With {.CommandTimeout = cnn.ConnectionTimeout}
        Try
            cmm.Connection.Open()
            Return cmm.ExecuteScalar()
        Finally
            cmm.Connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Transaction overloads: the connection must already be open with tran begun on it. They
    ''' neither open nor close it, so several calls share one transaction, as CorectiiDB does;
    ''' committing or rolling back is left to the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeNonQuery(ByVal sqlString As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Integer
        Dim cmm As New SqlClient.SqlCommand(sqlString, cnn) With {.CommandTimeout = cnn.ConnectionTimeout, .Transaction = tran}
        Return cmm.ExecuteNonQuery
    End Function
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeNonQuery(ByVal sqlString As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByVal timeOut As Integer) As Integer
        Dim cmm As New SqlClient.SqlCommand(sqlString, cnn) With {.CommandTimeout = timeOut, .Transaction = tran}
        Return cmm.ExecuteNonQuery
    End Function
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function executeScalar(ByVal sqlString As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction) As Object
        Dim cmm As New SqlClient.SqlCommand(sqlString, cnn) With {.CommandTimeout = cnn.ConnectionTimeout, .Transaction = tran}
        Try
            Return cmm.ExecuteScalar()
        Finally
        End Try
    End Function

#End Region

#Region "Class DBMSAccess ADO.NET Functions"

    ''' <summary>
    ''' Same open, execute, close pattern for an OLE DB connection such as one built from
    ''' dBaseConnectionStringOLEDB; no command timeout is set here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function dBaseExecuteNonQuery(ByVal sqlString As String, ByRef cnn As OleDb.OleDbConnection) As Integer
        Dim cmm As New OleDb.OleDbCommand(sqlString, cnn)
        Try
            cmm.Connection.Open()
            Return cmm.ExecuteNonQuery()
        Finally
            cmm.Connection.Close()
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Runs StartSQLGarneto.bat from the application folder with no window and waits for it to
    ''' finish. Any failure, such as a missing file, is swallowed so the denumireBazaDate retry goes
    ''' ahead anyway.
    ''' </summary>
    Private Shared Sub startSQLGarneto()
        Dim myProcessInfo As New ProcessStartInfo
        myProcessInfo.FileName = Application.StartupPath & "\" & "StartSQLGarneto.bat"
        myProcessInfo.CreateNoWindow = True
        myProcessInfo.WindowStyle = ProcessWindowStyle.Hidden
        Try
            Dim procesPornit As Process = Process.Start(myProcessInfo)
            procesPornit.WaitForExit()
        Catch ex As Exception
        End Try
    End Sub


#Region "Class DB functii DataAdapter ADO.NET"

    ''' <summary>
    ''' Appends the query's rows to the table using the default database string; the adapter opens
    ''' and closes its own connection.
    ''' </summary>
    Public Shared Sub FillDataTable(ByVal sqls As String, ByVal tabel As DataTable)
        FillDataTable(sqls, tabel, dataBaseConnectionString)
    End Sub
    ''' <summary>
    ''' The adapter is built from a connection string, so it creates a connection of its own for
    ''' this fill.
    ''' </summary>
    Public Shared Sub FillDataTable(ByVal sqls As String, ByVal tabel As DataTable, ByVal cnnStr As String)
        Dim daptr As New SqlClient.SqlDataAdapter(sqls, cnnStr)
        daptr.Fill(tabel)
        daptr.Dispose()
    End Sub
    ''' <summary>
    ''' With a connection object, DataAdapter.Fill opens it if closed and closes it again
    ''' afterwards, while an already open connection is left open.
    ''' </summary>
    Public Shared Sub FillDataTable(ByVal sqls As String, ByVal tabel As DataTable, ByVal cnn As SqlClient.SqlConnection)
        Dim daptr As New SqlClient.SqlDataAdapter(sqls, cnn)
        daptr.Fill(tabel)
        daptr.Dispose()
    End Sub
    ''' <summary>
    ''' When the connection has an open transaction, SqlClient requires the command to carry it, so
    ''' this overload must be used inside transactions. Its timeout copies the connection's.
    ''' </summary>
    Public Shared Sub FillDataTable(ByVal sqls As String, ByVal tabel As DataTable, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction)
        Dim cmd As New SqlClient.SqlCommand(sqls, cnn, tran) With {.CommandTimeout = cnn.ConnectionTimeout}
        Dim daptr As New SqlClient.SqlDataAdapter(cmd)
        daptr.Fill(tabel)
        daptr.Dispose()
    End Sub
    ''' <summary>
    ''' CommandText is replaced, but the command's CommandType, parameters, connection and
    ''' transaction are kept, so a stored procedure command prepared by the caller can be filled
    ''' this way.
    ''' </summary>
    Public Shared Sub FillDataTable(ByVal sqls As String, ByVal tabel As DataTable, ByVal cmd As SqlClient.SqlCommand)
        ' se va folosi pentru Stored Procedures
        cmd.CommandText = sqls
        Dim daptr As New SqlClient.SqlDataAdapter(cmd)
        daptr.Fill(tabel)
        daptr.Dispose()
    End Sub

#End Region

#Region "Functii folositoare"
    ''' <summary>
    ''' Wraps the parts in a T-SQL CASE. For example, ("x&gt;0", "1", "0") gives "(CASE WHEN x&gt;0
    ''' THEN 1 ELSE 0 END)"; the arguments are pasted in as they are.
    ''' </summary>
    Public Shared ReadOnly Property getIIF_MSSQL(ByVal conditie As String, ByVal TRUEPart As String, ByVal FALSEPArt As String) As String
        Get
            Dim rez As String
            rez = "(CASE WHEN " & conditie & " THEN " & TRUEPart & " ELSE " & FALSEPArt & " END)"
            Return rez
        End Get
    End Property

    ''' <summary>
    ''' Builds a lock-colour expression. For user 7 with the defaults it gives "(CASE WHEN
    ''' codUtilizator IS NULL THEN 'Black' ELSE (CASE WHEN codUtilizator=7 THEN 'Red' ELSE 'Blue'
    ''' END) END)": NULL means unlocked, and otherwise the current user's locks differ from other
    ''' users' locks.
    ''' </summary>
    Public Shared ReadOnly Property getConditieUserCurent(ByVal codUtilizatorCurent As Integer, Optional ByVal denumireColoanaCodUtilizator As String = "codUtilizator", Optional ByVal valoareBlocatUserCurent As String = "'Red'", Optional ByVal valoareBlocatAltUser As String = "'Blue'", Optional ByVal valoareNeblocat As String = "'Black'") As String
        Get
            Dim rez As String
            Dim partVerificareCodUtilizator As String
            partVerificareCodUtilizator = utilDB.getIIF_MSSQL(denumireColoanaCodUtilizator & "=" & codUtilizatorCurent.ToString, valoareBlocatUserCurent, valoareBlocatAltUser)
            rez = utilDB.getIIF_MSSQL(denumireColoanaCodUtilizator & " IS NULL", valoareNeblocat, partVerificareCodUtilizator)
            Return rez
        End Get
    End Property

#End Region

#Region "Functii diverse"

    ''' <summary>
    ''' The command gets a new connection that is not opened; the caller must open and close
    ''' cmm.Connection around execution.
    ''' </summary>
    Public Shared Function createSProcCommand(ByVal SProcName As String) As SqlClient.SqlCommand
        Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim cmm As SqlClient.SqlCommand = cnn.CreateCommand()
        cmm.CommandType = CommandType.StoredProcedure
        cmm.CommandText = SProcName

        Return cmm
    End Function

    ''' <summary>
    ''' Builds the command on the caller's connection, leaving its state, and any transaction, to
    ''' the caller.
    ''' </summary>
    Public Shared Function createSProcCommand(ByVal SProcName As String, ByRef cnn As SqlClient.SqlConnection) As SqlClient.SqlCommand
        Dim cmm As SqlClient.SqlCommand = cnn.CreateCommand()
        cmm.CommandType = CommandType.StoredProcedure
        cmm.CommandText = SProcName

        Return cmm
    End Function

    ''' <summary>
    ''' The adapter's SelectCommand is the procedure itself, so parameters are added to
    ''' SelectCommand before Fill, which opens and closes the new connection.
    ''' </summary>
    Public Shared Function createSProcDataAdapter(ByVal SProcName As String) As SqlClient.SqlDataAdapter
        Dim cnn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim da As New SqlClient.SqlDataAdapter(SProcName, cnn)
        da.SelectCommand.CommandType = CommandType.StoredProcedure

        Return da
    End Function

    Public Shared Function createSProcDataAdapter(ByVal SProcName As String, ByRef cnn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
        Dim da As New SqlClient.SqlDataAdapter(SProcName, cnn)
        da.SelectCommand.CommandType = CommandType.StoredProcedure

        Return da
    End Function

    ''' <summary>
    ''' Splits the word into blocks of 4 and makes one LIKE per block, each holding that block in
    ''' place and "_" for every other character, all joined with AND. For example, ("Nume", "%",
    ''' "abcdef", "%") gives "(Nume LIKE '%abcd__%' AND Nume LIKE '%____ef%')". An empty word gives
    ''' "".
    ''' </summary>
    Public Shared Function getCriteriuLIKE(ByVal numeColoana As String, ByVal caracterInainte As String, _
                                           ByVal cuvantcautare As String, ByVal caracterDupa As String) As String
        Const lungimeStandard As Integer = 4
        Dim rez As String = ""
        Dim lstTexte As New List(Of String)

        Dim csUnu As String
        Dim cs As String = ""
        Dim csCumparat As String = ""
        ' cs is the pattern being built and csCumparat is a run of "_" as long as the word so far.
        ' Every finished pattern gets one more "_" per later character, so all patterns end up as
        ' long as the word.
        For i As Integer = 1 To cuvantcautare.Length
            csUnu = cuvantcautare.Chars(i - 1).ToString
            cs &= csUnu
            csCumparat &= "_"

            For j As Integer = 0 To lstTexte.Count - 1
                lstTexte(j) &= "_"
            Next

            ' Each time a block of 4 is complete, its pattern is stored and the next pattern
            ' starts as underscores covering the stored part.
            If i Mod lungimeStandard = 0 Then
                lstTexte.Add(cs)
                cs = csCumparat
            End If
        Next
        ' A word whose length is not a multiple of 4 leaves a partial last block. A word of
        ' exactly 4 characters gives a single pattern.
        If cuvantcautare.Length Mod lungimeStandard <> 0 Then
            lstTexte.Add(cs)
        End If
        For Each s As String In lstTexte
            rez &= " AND " & numeColoana & " LIKE '" & caracterInainte & s & caracterDupa & "'"
        Next
        ' Drops the leading " AND " and wraps the conditions in parentheses, so the result can be
        ' ANDed into a larger query as one term.
        If rez.Length >= " AND ".Length Then
            rez = "(" & rez.Substring(" AND ".Length).Trim & ")" ' pe JobWise ramanea in afara, la interogarea finala ca " AND (A LIKE B) AND (A LIKE C)"
        End If
        Return rez
    End Function

#End Region

#Region "Optimize String For Sql/File"

    ''' <summary>
    ''' Makes text fit inside a SQL string literal: apostrophes are doubled, ". -" is tightened to
    ''' ".-", and by default CR LF pairs become spaces (a lone LF is kept). For example, "O'Brien .
    ''' -5" gives "O''Brien .-5". A Nothing that reaches the end is returned as "".
    ''' </summary>
    Public Shared Function OptimizareStrForSql(ByVal strForSql As String, Optional ByVal stergereCrLF As Boolean = True) As String
        strForSql = Replace(strForSql, "'", "''")
        strForSql = Replace(strForSql, ". -", ".-") ' solutie forteaza .-50 pentru 'x - 50'
        If stergereCrLF Then ' stergerea (default) e benefica cand stochez memo in BD
            strForSql = Replace(strForSql, vbCrLf, " ")
        End If
        If strForSql Is Nothing Then strForSql = ""
        Return strForSql

    End Function

    ''' <summary>
    ''' Removes the characters Windows forbids in file names, plus the apostrophe, then applies the
    ''' same ". -" and CR LF replacements as the SQL version, so the result can be used as a file
    ''' name.
    ''' </summary>
    Public Shared Function OptimizareStrForFile(ByVal strForFile As String) As String
        strForFile = Replace(strForFile, "/", "")
        strForFile = Replace(strForFile, "\", "")
        strForFile = Replace(strForFile, ":", "")
        strForFile = Replace(strForFile, "*", "")
        strForFile = Replace(strForFile, "?", "")
        strForFile = Replace(strForFile, ControlChars.Quote, "")
        strForFile = Replace(strForFile, "<", "")
        strForFile = Replace(strForFile, ">", "")
        strForFile = Replace(strForFile, "|", "")

        strForFile = Replace(strForFile, "'", "")
        strForFile = Replace(strForFile, ". -", ".-") ' solutie forteaza .-50 pentru 'x - 50'
        strForFile = Replace(strForFile, vbCrLf, " ")
        If strForFile Is Nothing Then strForFile = ""
        Return strForFile
    End Function
    ''' <summary>
    ''' Same steps as OptimizareStrForSql, then capitalises the first character and lowercases the
    ''' rest. For example, "ION popescu" gives "Ion popescu"; a one-character string is left as it
    ''' is.
    ''' </summary>
    Public Shared Function OptimizareStrForSql_FirstLetterUpperNextLower(ByVal strForSql As String, Optional ByVal stergereCrLF As Boolean = True) As String
        strForSql = Replace(strForSql, "'", "''")
        strForSql = Replace(strForSql, ". -", ".-") ' solutie forteaza .-50 pentru 'x - 50'
        If stergereCrLF Then ' stergerea (default) e benefica cand stochez memo in BD
            strForSql = Replace(strForSql, vbCrLf, " ")
        End If
        If strForSql IsNot Nothing AndAlso strForSql.Length > 1 Then
            strForSql = strForSql.Substring(0, 1).ToUpper & strForSql.Substring(1).ToLower
        End If
        If strForSql Is Nothing Then strForSql = ""
        Return strForSql
    End Function

    ''' <summary>
    ''' Removes both double and single quotes instead of escaping them, and tightens ". -" the same
    ''' way; line breaks are kept.
    ''' </summary>
    Public Shared Function OptimizareStrForExcel(ByVal strForExcel As String) As String
        strForExcel = Replace(strForExcel, ControlChars.Quote, "")
        strForExcel = Replace(strForExcel, "'", "") ' are bug, explica in Excel Help, pune text
        strForExcel = Replace(strForExcel, ". -", ".-") ' solutie forteaza .-50 pentru 'x - 50'
        If strForExcel Is Nothing Then strForExcel = ""
        Return strForExcel
    End Function

    ''' <summary>
    ''' Doubles apostrophes for use inside DataTable.Select or RowFilter literals and tightens ".
    ''' -"; line breaks are kept.
    ''' </summary>
    Public Shared Function OptimizareStrForDataSet(ByVal strForDataSet As String, Optional ByVal stergereCrLF As Boolean = True) As String
        strForDataSet = Replace(strForDataSet, "'", "''")
        strForDataSet = Replace(strForDataSet, ". -", ".-") ' solutie forteaza .-50 pentru 'x - 50'
        If strForDataSet Is Nothing Then strForDataSet = ""
        Return strForDataSet

    End Function

#End Region

#Region "Conversii pentru interogari"
    ''' <summary>
    ''' Formats a Decimal with a "." separator whatever the current culture, by rebuilding it from
    ''' its integer and fractional parts. For example, -12.5 gives "-12.5" and 3 gives "3.0".
    ''' </summary>
    Public Shared Function VirgulaInPunctDec(ByVal dec As Decimal) As String
        Dim partFract As Decimal
        Dim partIntreaga As String
        Dim semn As String = ""

        partIntreaga = CStr(Fix(Math.Abs(dec)))
        partFract = CDec(Math.Abs(dec) - Fix(Math.Abs(dec)))

        If dec < 0 Then semn = "-"

        If partFract <> 0 Then
            ' The fraction prints as "0" plus a separator plus digits, for example "0.5" or "0,5",
            ' so skipping the first two characters leaves only the digits.
            Dim strPartFract As String = partFract.ToString.Substring(2, partFract.ToString.Length - 2)
            Return semn & partIntreaga & "." & strPartFract
        Else
            Return semn & partIntreaga & "." & "0"
        End If
    End Function

    ''' <summary>
    ''' Turns a value into a SQL literal by matching the given Type: strings are quoted and escaped,
    ''' Decimal and Double get a "." separator, Boolean becomes 1 or 0 and dates go through
    ''' Optim.DataInString. For example, "it's" gives "'it''s'", True gives "1" and DBNull gives
    ''' "NULL".
    ''' </summary>
    Public Shared Function formatareTip(ByVal obiect As Object, ByVal tip As Type, Optional ByVal stergereCrLF As Boolean = True) As String
        If Not IsDBNull(obiect) Then
            If tip Is Type.GetType("System.String") Then
                Return "'" & OptimizareStrForSql(obiect.ToString, stergereCrLF) & "'"
            ElseIf tip Is Type.GetType("System.Decimal") Then
                Return VirgulaInPunctDec(CType(obiect, Decimal))
            ElseIf tip Is Type.GetType("System.Double") Then
                Return utilDBMSAccess.VirgulaInPunct(CType(obiect, Double))
            ElseIf tip Is Type.GetType("System.Boolean") Then
                Return IIf(CType(obiect, Boolean), "1", "0").ToString
            ElseIf tip Is Type.GetType("System.DateTime") Then
                Return Optim.DataInString(CType(obiect, Date))
            Else
                Return obiect.ToString
            End If
        Else
            Return "NULL"
        End If
    End Function

    ''' <summary>
    ''' Same literals chosen by the enum_TipFormatare value. Strings always get the default CR LF
    ''' removal here, since no flag is passed on.
    ''' </summary>
    Public Shared Function formatareTip(ByVal obiect As Object, ByVal tip As enum_TipFormatare) As String
        If Not IsDBNull(obiect) Then
            Select Case tip
                Case enum_TipFormatare.bool
                    Return IIf(CType(obiect, Boolean), "1", "0").ToString
                Case enum_TipFormatare.dec
                    Return VirgulaInPunctDec(CType(obiect, Decimal))
                Case enum_TipFormatare.dublu
                    Return utilDBMSAccess.VirgulaInPunct(CType(obiect, Double))
                Case enum_TipFormatare.sir
                    Return "'" & OptimizareStrForSql(obiect.ToString) & "'"
                Case enum_TipFormatare.data
                    Return Optim.DataInString(CType(obiect, Date))
                Case Else
                    Return obiect.ToString
            End Select
        Else
            Return "NULL"
        End If
    End Function

    ''' <summary>
    ''' Shortcut for a Boolean: gives "1" or "0".
    ''' </summary>
    Public Shared Function formatareTip(ByVal valoare As Boolean) As String
        Return formatareTip(valoare, enum_TipFormatare.bool)
    End Function
#End Region

#Region "Functii cautari"
    ''' <summary>
    ''' Each space-separated word becomes a LIKE term ending in "%". Later words also start with
    ''' "%", and the first word does only when general is True. For example, ("Nume", "Ana are",
    ''' False) gives "(Nume LIKE 'Ana%') AND (Nume LIKE '%are%')". Two spaces in a row give an empty
    ''' word, whose term is LIKE '%%'.
    ''' </summary>
    Public Shared Function stringLike(ByVal numeCamp As String, ByVal str As String, ByVal general As Boolean) As String
        ' intoarce un sir de genul: (NumeCamp LIKE 'Ana%') AND (NumeCamp LIKE '%are%') AND (NumeCamp LIKE '%mere%')
        Dim bucataFiltru As String = ""
        Dim rez As String = ""
        ' String.Split on a single space, with no trimming, so leading or trailing spaces also
        ' produce empty words.
        For Each ele As String In str.Split(" ")
            bucataFiltru = "(" & numeCamp & " LIKE '"
            If rez <> "" Then
                rez &= " AND "
                bucataFiltru &= "%"
            Else
                If general Then
                    bucataFiltru &= "%"
                End If
            End If
            bucataFiltru &= formatareCaractereCautare(ele) & "%" & "')"
            rez &= bucataFiltru
        Next
        Return rez
    End Function
    ''' <summary>
    ''' Drops commas, full stops, semicolons and colons from a search word.
    ''' </summary>
    Private Shared Function formatareCaractereCautare(ByVal text As String) As String
        Return text.Replace(",", "").Replace(".", "").Replace(";", "").Replace(":", "")
    End Function
#End Region

#Region "Update conditions"
    ''' <summary>
    ''' Appends a condition in parentheses with WHERE, or with AND when the text already contains
    ''' "WHERE". That test is a case-sensitive search anywhere in the string, including subqueries.
    ''' For example, "SELECT * FROM T" plus "a=1" gives "SELECT * FROM T WHERE (a=1)". An empty or
    ''' Nothing query or condition leaves the query unchanged.
    ''' </summary>
    Public Shared Sub addConditieLaSql(ByRef interogarea As String, ByVal conditiaNoua As String)
        If Not IsNothing(interogarea) AndAlso Not IsNothing(conditiaNoua) _
            AndAlso interogarea.Length > 0 AndAlso conditiaNoua.Length > 0 Then
            If interogarea.Contains("WHERE") Then
                interogarea &= " AND (" & conditiaNoua & ")"
            Else
                interogarea &= " WHERE (" & conditiaNoua & ")"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Joins filter expressions for a DataView with " AND " and adds no parentheses, so conditions
    ''' that contain OR must be wrapped by the caller. A Nothing current filter is left unchanged.
    ''' </summary>
    Public Shared Sub addConditieLaDvw(ByRef conditiaCurenta As String, ByVal conditiaNoua As String)
        If Not IsNothing(conditiaCurenta) AndAlso Not IsNothing(conditiaNoua) AndAlso conditiaNoua <> "" Then
            If conditiaCurenta <> "" Then
                conditiaCurenta &= " AND "
            End If
            conditiaCurenta &= conditiaNoua
        End If
    End Sub

#End Region

#Region "Cod"

    ''' <summary>
    ''' While this is False, as initialised, both getCodUnic overloads go straight to getCod.
    ''' </summary>
    Private Shared codUnicEnabled As Boolean = False

    ''' <summary>
    ''' When enabled and clsFormatareCelulaGrid reports getPrezentaHASP_laPornire, the next code is
    ''' that object's stored maximum plus 1, written back if saveCod is set. Otherwise the code is
    ''' the next value above the table's maximum in the given range.
    ''' </summary>
    Private Shared Function getCodUnic(ByVal tabel As String, ByVal coloanaCod As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, Optional ByVal saveCod As Boolean = False, Optional ByVal ValoareMinima As Long = 50000000, Optional ByVal ValoareMaxima As Long = 100000000) As Long
        ' rutina de testare / apropiata de cod unic
        If codUnicEnabled = True Then
            Dim formatareCelulaGrid As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance
            If formatareCelulaGrid.getPrezentaHASP_laPornire Then
                Dim codMAXasUlong As ULong = formatareCelulaGrid.getCodMAX(New Byte() {}, True)
                getCodUnic = CType(codMAXasUlong, Long) + 1
                If saveCod Then
                    formatareCelulaGrid.setCodMAX(CULng(getCodUnic))
                End If
            Else
                getCodUnic = getCod(tabel, coloanaCod, cnn, tran, ValoareMinima, ValoareMaxima)
            End If
        Else
            getCodUnic = getCod(tabel, coloanaCod, cnn, tran, ValoareMinima, ValoareMaxima)
        End If
    End Function
    Private Shared Function getCodUnic(ByVal tabel As String, ByVal coloanaCod As String, Optional ByVal saveCod As Boolean = False, Optional ByVal ValoareMinima As Long = 50000000, Optional ByVal ValoareMaxima As Long = 100000000) As Long
        ' rutina de testare / apropiata de cod unic
        If codUnicEnabled = True Then
            Dim formatareCelulaGrid As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance
            If formatareCelulaGrid.getPrezentaHASP_laPornire Then
                Dim codMAXasUlong As ULong = formatareCelulaGrid.getCodMAX(New Byte() {}, True)
                getCodUnic = CType(codMAXasUlong, Long) + 1
                If saveCod Then
                    formatareCelulaGrid.setCodMAX(CULng(getCodUnic))
                End If
            Else
                getCodUnic = getCod(tabel, coloanaCod, ValoareMinima, ValoareMaxima)
            End If
        Else
            getCodUnic = getCod(tabel, coloanaCod, ValoareMinima, ValoareMaxima)
        End If
    End Function

    ''' <summary>
    ''' Returns one more than the largest code strictly between the two bounds. For example, with
    ''' codes up to 50000123 the result is 50000124. ValoareMinima is the second argument to
    ''' Optim.getDecimalValue, so when that comes back, as for an empty range, the result is
    ''' 50000001.
    ''' </summary>
    Private Shared Function getCod(ByVal tabel As String, ByVal coloanaCod As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, Optional ByVal ValoareMinima As Long = 50000000, Optional ByVal ValoareMaxima As Long = 100000000) As Integer
        Dim sqlString As String = _
                    "   SELECT MAX(" & coloanaCod & ") FROM " & tabel & _
                    vbNewLine & "   WHERE " & coloanaCod & ">" & ValoareMinima.ToString & " AND " & coloanaCod & "<" & ValoareMaxima.ToString
        ' CInt narrows the result to Integer, so ranges above Int32.MaxValue would overflow; the
        ' default upper bound of 100000000 fits.
        getCod = CInt(Optim.getDecimalValue(executeScalar(sqlString, cnn, tran), ValoareMinima)) + 1
    End Function
    Private Shared Function getCod(ByVal tabel As String, ByVal coloanaCod As String, ByRef cnn As SqlClient.SqlConnection, Optional ByVal ValoareMinima As Long = 50000000, Optional ByVal ValoareMaxima As Long = 100000000) As Integer
        Dim sqlString As String = _
                    "   SELECT MAX(" & coloanaCod & ") FROM " & tabel & _
                    vbNewLine & "   WHERE " & coloanaCod & ">" & ValoareMinima.ToString & " AND " & coloanaCod & "<" & ValoareMaxima.ToString

        getCod = CInt(Optim.getDecimalValue(executeScalar(sqlString, cnn), ValoareMinima)) + 1
    End Function
    Private Shared Function getCod(ByVal tabel As String, ByVal coloanaCod As String, ByRef cmm As SqlClient.SqlCommand, Optional ByVal ValoareMinima As Long = 50000000, Optional ByVal ValoareMaxima As Long = 100000000) As Integer
        Dim sqlString As String = _
                                  "   SELECT MAX(" & coloanaCod & ") FROM " & tabel & _
                                  vbNewLine & "   WHERE " & coloanaCod & ">" & ValoareMinima.ToString & " AND " & coloanaCod & "<" & ValoareMaxima.ToString
        getCod = CInt(Optim.getDecimalValue(executeScalar(sqlString, cmm), ValoareMinima)) + 1
    End Function
    Public Shared Function getCod(ByVal tabel As String, ByVal coloanaCod As String, Optional ByVal ValoareMinima As Long = 50000000, Optional ByVal ValoareMaxima As Long = 100000000) As Integer
        Dim sqlString As String = _
            "   SELECT MAX(" & coloanaCod & ") FROM " & tabel & _
            vbNewLine & "   WHERE " & coloanaCod & ">" & ValoareMinima.ToString & " AND " & coloanaCod & "<" & ValoareMaxima.ToString
        getCod = CInt(Optim.getDecimalValue(executeScalar(sqlString), ValoareMinima)) + 1
    End Function

    ''' <summary>
    ''' ULong version that also raises ValoareMinima to the code it returns. Repeated calls in one
    ''' transaction therefore keep climbing even before rows are inserted. For example, with 1000 as
    ''' minimum and 1005 in the table it returns 1006, and the next call searches above 1006.
    ''' </summary>
    Public Shared Function getCodHasp_DataConstruct(ByVal tabel As String, ByVal coloanaCod As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByRef ValoareMinima As ULong, ByRef ValoareMaxima As ULong) As ULong
        Dim sqlString As String = _
                    "   SELECT MAX(" & coloanaCod & ") FROM " & tabel & _
                    vbNewLine & "   WHERE " & coloanaCod & ">" & ValoareMinima.ToString & " AND " & coloanaCod & "<" & ValoareMaxima.ToString
        getCodHasp_DataConstruct = CULng(Optim.getULongValue(executeScalar(sqlString, cnn, tran), ValoareMinima) + 1)
        ' Updating the ByRef minimum narrows the next search to codes above the one just handed
        ' out.
        ValoareMinima = getCodHasp_DataConstruct
    End Function

    ''' <summary>
    ''' Takes the larger of the database's next code and one more than the largest in-range code
    ''' already held in the DataTable, such as rows added but not yet saved. For example, with
    ''' 50000010 in the table and 50000015 in the DataTable, the result is 50000016.
    ''' </summary>
    Public Shared Function getCodCuDs(ByVal tabel As String, ByVal coloanaCod As String, ByVal tabelDS As DataTable, ByVal coloanaCodDS As String, ByVal filtruDS As String, Optional ByVal ValoareMinima As Long = 50000000, Optional ByVal ValoareMaxima As Long = 100000000) As Long
        Dim minimDB As Long = getCod(tabel, coloanaCod, ValoareMinima, ValoareMaxima)

        If Not String.IsNullOrEmpty(filtruDS) Then
            filtruDS = " AND " & filtruDS
        End If
        Dim maximDS As Long

        ' filtruDS is ANDed with the range test, and the sort by the code column descending makes
        ' row 0 the maximum. With no matching rows, the minimum itself is used, so the DataTable
        ' side contributes ValoareMinima + 1.
        If tabelDS.Select("(" & coloanaCodDS & ">" & ValoareMinima & " AND " & coloanaCodDS & "<" & ValoareMaxima & ") " & filtruDS).Length > 0 Then
            maximDS = CType(tabelDS.Select("(" & coloanaCodDS & ">" & ValoareMinima & " AND " & coloanaCodDS & "<" & ValoareMaxima & ") " & filtruDS, coloanaCodDS & " DESC")(0)(coloanaCodDS), Long)
        Else
            maximDS = ValoareMinima
        End If
        If IsDBNull(maximDS) OrElse IsNothing(maximDS) Then
            maximDS = 0
        End If
        Return Math.Max(minimDB, maximDS + 1)
    End Function

#End Region

#Region "DB corrections to make app work"

    ''' <summary>
    ''' Runs the repairs in a fixed order on one open connection and transaction that the caller
    ''' began and later commits or rolls back. An exception in any step stops the remaining steps
    ''' and propagates to the caller.
    ''' </summary>
    Public Shared Sub CorectiiDB(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        CorectareClasificariCAENMateriale(cnn, tran)
        CorectareClasificariCPSAManopera(cnn, tran)
        CorectareTipColectieLaCopiiStructura(cnn, tran)
        CorectareCantitateZeroDecont(cnn, tran)
        CorectareLink_DevizGeneralStructura_Structura(cnn, tran)
        CorectareResurse_ImportateDoclib(cnn, tran)
        CorectieTipValoarePiese_Transport(cnn, tran)
    End Sub

    ''' <summary>
    ''' The insert runs only when the row counts differ. It then adds a link with codCAEN 0 and
    ''' codCPSA 0 for every material that has none.
    ''' </summary>
    Private Shared Sub CorectareClasificariCAENMateriale(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlString As String = "SELECT COUNT(*) FROM MaterialTehnologic"
        Dim nrMateriale As Long = Optim.getLongValue(executeScalar(sqlString, cnn, tran))
        sqlString = "SELECT COUNT(*) FROM Link_MaterialTehnologic_CPSA"
        Dim nrLinkMaterial As Long = Optim.getLongValue(executeScalar(sqlString, cnn, tran))

        If nrMateriale <> nrLinkMaterial Then
            sqlString = "   INSERT INTO Link_MaterialTehnologic_CPSA (codCAEN, codCPSA, codMaterial) " & vbNewLine & _
                        "   SELECT 0, 0, codMaterial " & vbNewLine & _
                        "   FROM MaterialTehnologic " & vbNewLine & _
                        "   WHERE codmaterial NOT IN (SELECT codmaterial FROM Link_MaterialTehnologic_CPSA)"
            executeNonQuery(sqlString, cnn, tran)
        End If
    End Sub

    ''' <summary>
    ''' Same count check for labour rows. Each missing link gets codCOR 0 and codCOR2 0.
    ''' </summary>
    Private Shared Sub CorectareClasificariCPSAManopera(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlString As String = "SELECT COUNT(*) FROM Manopera"
        Dim nrManopera As Long = Optim.getLongValue(executeScalar(sqlString, cnn, tran))
        sqlString = "SELECT COUNT(*) FROM Link_Manopera_COR"
        Dim nrLinkManopera As Long = Optim.getLongValue(executeScalar(sqlString, cnn, tran))

        If nrManopera <> nrLinkManopera Then
            sqlString = "   INSERT INTO Link_Manopera_COR (codCOR, codCOR2, codManopera) " & vbNewLine & _
                        "   SELECT 0, 0, codManopera " & vbNewLine & _
                        "   FROM Manopera " & vbNewLine & _
                        "   WHERE codManopera NOT IN (SELECT codManopera FROM Link_Manopera_COR)"
            executeNonQuery(sqlString, cnn, tran)
        End If
    End Sub


    ''' <summary>
    ''' Copies each parent's TipColectie down to children that differ, except from parents of type
    ''' Locatie or General. It then sets rows whose parent is -700 or -10000 to Deviz.
    ''' </summary>
    Public Shared Sub CorectareTipColectieLaCopiiStructura(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim sqlString As String
        ' corectez toate StructuraLoc<StructuraObiect<StructuraDeviz
        ' 700 are toate tipurile exceptie de Structura LOC (3)
        '-10000 obligatoriu are toate tipurile exceptie de Structura LOC (3), GENERAL(5)

        sqlString = "   UPDATE StructuraCopil" & vbNewLine & _
                    "   SET TipColectie = Structura_Parinte.TipColectie" & vbNewLine & _
                    "   FROM Structura AS Structura_Parinte" & vbNewLine & _
                    "       INNER JOIN Structura AS StructuraCopil" & vbNewLine & _
                    "            ON Structura_Parinte.codStructura = StructuraCopil.codParinte" & vbNewLine & _
                    "   WHERE     Structura_Parinte.TipColectie <> StructuraCopil.TipColectie " & vbNewLine & _
                    "       AND Structura_Parinte.TipColectie<>" & enum_TipColectie.Locatie & vbNewLine & _
                    "       AND Structura_Parinte.TipColectie<>" & enum_TipColectie.General
        ' One UPDATE moves the value down only one level per pass, so it repeats until a pass
        ' changes no rows. A parent, child and grandchild chain takes about two effective passes
        ' plus a final empty one.
        Do
            If executeNonQuery(sqlString, cnn, tran) <= 0 Then
                Exit Do
            End If
        Loop

        ' Runs after the propagation, so these two groups end up as Deviz whatever the loop set.
        sqlString = "   UPDATE    Structura" & vbNewLine & _
                    "   SET              TipColectie = " & enum_TipColectie.Deviz & vbNewLine & _
                    "   WHERE     codParinte IN(-700, -10000)"
        executeNonQuery(sqlString, cnn, tran)
    End Sub

    ''' <summary>
    ''' Turns zeros into NULL in seven quantity columns of three tables, all in one batch of 21
    ''' UPDATE statements; every table must have all seven columns for the batch to run.
    ''' </summary>
    Private Shared Sub CorectareCantitateZeroDecont(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim tabele As String = "Link_Decont_GrupResursaDecont Link_GrupResursaDecont_ResursaDecont GrupResursaParintiDecont"
        Dim coloane As String = "Cantitate Ofertat" & _
                                " RealizatAnterior Realizat " & _
                                "RenuntatAnterior Renuntat " & _
                                "Adaugat"
        Dim sqlString As String = ""
        ' Both lists are split on single spaces, giving the 3 table names and the 7 column names.
        For Each tab As String In tabele.Split(" ")
            For Each col As String In coloane.Split(" ")
                sqlString &= vbNewLine & _
                                "   UPDATE " & tab & _
                                " SET " & col & "=NULL" & _
                                " WHERE " & col & "=0"
            Next
        Next
        ' For a batch, ExecuteNonQuery returns the total rows changed, so the loop ends once a
        ' pass finds no zeros left.
        Do
            If executeNonQuery(sqlString, cnn, tran) <= 0 Then
                Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Keeps a link only when the structure in codStructura has the same parent as the parent of
    ''' the structure in codStructura_Deviz, i.e. is a sibling of that parent. The LEFT JOIN with an
    ''' IS NULL test deletes every other link row.
    ''' </summary>
    Public Shared Sub CorectareLink_DevizGeneralStructura_Structura(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim SqlString As String = "DELETE FROM Link_DevizGeneralStructura_Structura  " & vbNewLine & _
              "FROM Link_DevizGeneralStructura_Structura LDG  " & vbNewLine & _
              "     LEFT JOIN (SELECT L.* FROM Link_DevizGeneralStructura_Structura L " & vbNewLine & _
              "                INNER JOIN Structura SD ON L.codStructura_Deviz=SD.codStructura" & vbNewLine & _
              "                INNER JOIN Structura SO ON SD.codParinte=SO.codStructura " & vbNewLine & _
              "                INNER JOIN Structura DG ON L.codStructura=DG.codStructura AND DG.codParinte=SO.codParinte " & vbNewLine & _
              "                ) AS LE ON LDG.codDevizGeneral=LE.codDevizGeneral AND LDG.codStructura=LE.codStructura AND" & vbNewLine & _
              "                           LDG.codStructura_Deviz = LE.codStructura_Deviz" & vbNewLine & _
              "WHERE LE.codDevizGeneral Is Null "
        executeNonQuery(SqlString, cnn, tran)
    End Sub
    ''' <summary>
    ''' Sets the distance to 1 where it is 0, for rows with Tip 'A' whose Simbol starts with "TR".
    ''' </summary>
    Public Shared Sub CorectareResurse_ImportateDoclib(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim SqlString As String = "UPDATE  GrupResursa SET DistantaParcursa=1 " & _
                                  " WHERE DistantaParcursa=0 AND Tip='A' AND  Simbol LIKE 'TR%'"
        executeNonQuery(SqlString, cnn, tran)
    End Sub
    ''' <summary>
    ''' Fills empty or NULL value-type columns for both parts and transport with 'lei'.
    ''' </summary>
    Private Shared Sub CorectieTipValoarePiese_Transport(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim SqlString As String = "UPDATE  Echipament SET TipValoarePiese='lei' " & _
                                  " WHERE TipValoarePiese IS NULL OR TipValoarePiese=''"
        executeNonQuery(SqlString, cnn, tran)
        SqlString = "UPDATE  Echipament SET TipValoareTransport='lei' " & _
                                  " WHERE TipValoareTransport IS NULL OR TipValoareTransport=''"
        executeNonQuery(SqlString, cnn, tran)
    End Sub

#End Region

    ''' <summary>
    ''' Public entry point: when TrateazaInternEroriAtasare is True, any exception from the scan or
    ''' an attach is swallowed; otherwise it reaches the caller.
    ''' </summary>
    Public Shared Sub AtaseazaLaServerBazeleNeatasateSiValide(ByVal cnn As SqlClient.SqlConnection, ByVal caleFolderSQLServer As String, ByVal TrateazaInternEroriAtasare As Boolean)
        ' verifica DB-uri care nu sunt atasate si care ar trebui atasate, atasate DB-urilor noi pentru care se cunoaste folderul
        If TrateazaInternEroriAtasare Then
            Try
                AtaseazaLaServerBazeleNeatasateSiValide(cnn, caleFolderSQLServer)
            Catch ex As Exception
            End Try
        Else
            AtaseazaLaServerBazeleNeatasateSiValide(cnn, caleFolderSQLServer)
        End If
    End Sub

    ''' <summary>
    ''' Treats each subfolder name as a database name and attaches it when the server does not list
    ''' it and both files exist. For example, a subfolder Deviz2 containing Deviz2.mdf and
    ''' Deviz2_log.ldf is attached as Deviz2. A missing root folder simply returns.
    ''' </summary>
    Private Shared Sub AtaseazaLaServerBazeleNeatasateSiValide(ByVal cnn As SqlClient.SqlConnection, ByVal caleFolderSQLServer As String)
        If IO.Directory.Exists(caleFolderSQLServer) = False Then Exit Sub
        Dim denumireBD As String

        Dim dt As New DataTable
        fillDBServer(cnn, dt)
        For Each folderBdString As String In IO.Directory.GetDirectories(caleFolderSQLServer)
            Dim folderBd As New IO.DirectoryInfo(folderBdString)
            denumireBD = folderBd.Name

            ' Apostrophes in the folder name are doubled so the DataTable.Select filter stays
            ' valid.
            If dt.Select("DATABASE_NAME='" & denumireBD.Replace("'", "''") & "'").Length = 0 Then
                ' baza (aparent) neatasata
                If IO.File.Exists(caleFolderSQLServer & "\" & denumireBD & "\" & denumireBD & ".mdf") Then
                    If IO.File.Exists(caleFolderSQLServer & "\" & denumireBD & "\" & denumireBD & "_log.ldf") Then
                        ' ultima verificare facuta
                        AtasarePropriuzisa(cnn, denumireBD, caleFolderSQLServer & "\" & denumireBD & "\" & denumireBD & ".mdf", caleFolderSQLServer & "\" & denumireBD & "\" & denumireBD & "_log.ldf")
                    End If
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Attaches the two files as a database, then turns AUTO_CLOSE off. Returns True on success and
    ''' False on any failure.
    ''' </summary>
    Public Shared Function AtasarePropriuzisa(ByVal cnn As SqlClient.SqlConnection, ByVal denumireBdComplet As String, ByVal caleMDFNou As String, ByVal caleLDFNou As String) As Boolean
        Try
            ' Doubling "]" keeps the name inside the square brackets, and the file paths get their
            ' apostrophes doubled for the N'...' literals.
            Dim denumireBdSigura As String = denumireBdComplet.Replace("]", "]]")
            Dim sqlString As String = "CREATE DATABASE [" & denumireBdSigura & "] ON " & vbCrLf & _
                                      "( FILENAME = N'" & caleMDFNou.Replace("'", "''") & "' )," & vbCrLf & _
                                      "( FILENAME = N'" & caleLDFNou.Replace("'", "''") & "' )" & vbCrLf & _
                                      " FOR ATTACH;"
            ' This overload opens and closes cnn itself, so the connection passed in must be
            ' closed.
            executeNonQuery(sqlString, cnn)
            ' setare automat inchise
            sqlString = "ALTER DATABASE [" & denumireBdSigura & "] SET AUTO_CLOSE OFF"
            executeNonQuery(sqlString, cnn)
            Return True
        Catch ex As Exception
            ' Only errors mentioning a downgrade path are shown to the user; every other failure
            ' just returns False.
            If ex.Message.Contains("downgrade path") Then
                MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Lists the server's databases with sp_databases, using a 120-second timeout, then removes
    ''' master, model, msdb and tempdb.
    ''' </summary>
    Public Shared Sub fillDBServer(ByRef cnn As SqlClient.SqlConnection, ByRef dt As DataTable)
        Dim da As New SqlClient.SqlDataAdapter("sp_databases", cnn)
        da.SelectCommand.CommandTimeout = 120
        da.Fill(dt)
        ' mai bine il scot
        For Each ele As DataRow In dt.Select("DATABASE_NAME IN('master', 'model', 'msdb', 'tempdb')")
            ele.Delete()
        Next
        dt.AcceptChanges()
    End Sub

    ' function to trigger
    Public Shared Sub enableDisableTrigger(ByVal enable As Boolean, ByVal numeTrigger As String, ByVal numeTabela As String, ByRef cmm As SqlClient.SqlCommand)
        ' Builds "ENABLE TRIGGER name ON table" or the DISABLE form. CommandType is forced to Text
        ' because the command may come from createSProcCommand, and it stays Text afterwards.
        Dim instructiuneP1 As String
        If enable = True Then
            instructiuneP1 = "ENABLE "
        Else
            instructiuneP1 = "DISABLE "
        End If
        instructiuneP1 &= "TRIGGER " & numeTrigger & " ON " & numeTabela
        cmm.CommandType = CommandType.Text
        executeNonQuery(instructiuneP1, cmm)
    End Sub

    ''' <summary>
    ''' Turns an enum name into display text by replacing underscores with spaces; for example,
    ''' Windows_Authentication gives "Windows Authentication".
    ''' </summary>
    Public Shared Function getValoareAfisataDinEnum(ByVal valoare As Object) As String
        Return valoare.ToString.Replace("_", " ")
    End Function

    ''' <summary>
    ''' Two forms of the same column list: the update form gives "col = T.col" pairs and the
    ''' insert-select form gives plain "T.col" items.
    ''' </summary>
    Public Shared Function getColoaneTabelUpdate(ByVal numeTabel As String, ByVal specificareTabel As String, ByVal columnNameNotIn As String, ByVal cmm As SqlClient.SqlCommand) As String
        Return getColoaneTabel(numeTabel, True, specificareTabel, columnNameNotIn, cmm)
    End Function
    Public Shared Function getColoaneTabelInsertSelect(ByVal numeTabel As String, ByVal specificareTabel As String, ByVal columnNameNotIn As String, ByVal cmm As SqlClient.SqlCommand) As String
        Return getColoaneTabel(numeTabel, False, specificareTabel, columnNameNotIn, cmm)
    End Function

    ''' <summary>
    ''' Reads the table's column names from INFORMATION_SCHEMA.COLUMNS in name order. It joins them
    ''' with ", " and a line break, then removes the leading ", ". For example, columns cod and nume
    ''' with prefix S give "cod = S.cod" and ", nume = S.nume" on separate lines in the update form.
    ''' </summary>
    Private Shared Function getColoaneTabel(ByVal numeTabel As String, ByVal includeColoanePentruUpdate As Boolean, ByVal specificareTabel As String, ByVal columnNameNotIn As String, ByVal cmm As SqlClient.SqlCommand) As String
        Dim sir As String
        Dim dt As DataTable
        Dim sqlString As String

        ' columnNameNotIn goes straight into NOT IN (...), so it must already be a list of quoted
        ' names such as "'cod', 'data'".
        sqlString = "SELECT     COLUMN_NAME" & vbNewLine & _
                    "FROM         INFORMATION_SCHEMA.COLUMNS" & vbNewLine & _
                    "WHERE     (TABLE_NAME = '" & numeTabel & "')" & Optim.IIF(String.IsNullOrEmpty(columnNameNotIn), "", "  AND (COLUMN_NAME NOT IN (" & columnNameNotIn & "))") & vbNewLine & _
                    "ORDER BY COLUMN_NAME"

        dt = New DataTable
        FillDataTable(sqlString, dt, cmm)
        sir = String.Empty
        For Each row As DataRow In dt.Select
            sir &= ", " & Optim.IIF(includeColoanePentruUpdate, row(0).ToString & " = ", String.Empty) & _
                   Optim.IIF(String.IsNullOrEmpty(specificareTabel), String.Empty, specificareTabel & ".") & row(0).ToString & vbNewLine
        Next

        ' Drops the leading ", ". When no columns match, sir is empty and Remove throws
        ' ArgumentOutOfRangeException.
        sir = sir.Remove(0, 2)
        getColoaneTabel = sir
    End Function

    ''' <summary>
    ''' Creates a new table with SELECT INTO from a UNION ALL of one literal SELECT per row, so SQL
    ''' Server picks the column types from the literals. Columns whose type name contains "String"
    ''' are quoted and escaped, while other values are pasted in as ToString text. An empty
    ''' DataTable creates no table.
    ''' </summary>
    Public Shared Sub creareTabelInBDDinDS(ByVal dt As DataTable, ByVal numeTabel As String, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction)
        ' OBS: aceasta functie creaza un tabel in BD facand un select intre valorile aflate in datatable

        Dim sqlString As String = String.Empty
        Dim dataTypeBeforeValue As String
        Dim sirColoane As String
        For Each rowDT As DataRow In dt.Select
            sqlString &= vbNewLine & "UNION ALL" & vbNewLine & "SELECT "
            sirColoane = String.Empty
            For Each col As DataColumn In dt.Columns
                Dim valoare As String = rowDT(col.ColumnName).ToString
                If col.DataType.Name.Contains("String") Then
                    dataTypeBeforeValue = "'"
                    valoare = valoare.Replace("'", "''")
                Else
                    dataTypeBeforeValue = String.Empty
                End If

                sirColoane &= ", " & dataTypeBeforeValue & valoare & dataTypeBeforeValue & " AS [" & col.ColumnName.Replace("]", "]]") & "]"
            Next
            Optim.stergeVirgulaInitiala(sirColoane)
            sqlString &= sirColoane
        Next
        If Not String.IsNullOrEmpty(sqlString) Then
            ' Cuts the leading "UNION ALL" that came before the first SELECT.
            sqlString = sqlString.Substring(sqlString.IndexOf("SELECT"))

            sqlString = "SELECT q.* INTO " & numeTabel & " FROM (" & sqlString & ") AS q"
            executeNonQuery(sqlString, cnn, tran)
        End If
    End Sub

    ''' <summary>
    ''' Drops the table and ignores any SqlException, such as when the table does not exist; other
    ''' exception types still propagate.
    ''' </summary>
    Public Shared Sub incearcaStergereTabel(ByVal numeTabel As String, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction)
        Try
            executeNonQuery("DROP TABLE " & numeTabel, cnn, tran)
        Catch ex2 As SqlClient.SqlException
        End Try
    End Sub

    ''' <summary>
    ''' Reads every sheet of the workbook into a DataTable named after the sheet. Row 0 gives the
    ''' column names and row 1 the column types: Logical becomes Boolean, Number becomes Decimal and
    ''' anything else String. Data rows are read from row 1 on.
    ''' </summary>
    Public Shared Function getDSfromExcel(ByVal caleFis As String) As DataSet
        Dim dsExcel As New DataSet
        Dim wbook As SpreadsheetGear.IWorkbook = SpreadsheetGear.Factory.GetWorkbook(caleFis)
        Dim dt As DataTable
        Dim rngUtil As SpreadsheetGear.IRange
        Dim wSheet As SpreadsheetGear.IWorksheet
        Dim cellValues As SpreadsheetGear.Advanced.Cells.IValues
        Dim cellColAttr As SpreadsheetGear.Advanced.Cells.IValue
        Dim cellTypeCheck As SpreadsheetGear.Advanced.Cells.IValue

        For Each wSheet In wbook.Sheets
            dt = New DataTable(wSheet.Name)
            cellValues = wSheet
            rngUtil = wSheet.UsedRange

            ' A column is created only where the header cell exists; an empty type cell means
            ' String.
            For i As Integer = 0 To rngUtil.ColumnCount - 1
                cellColAttr = cellValues.Item(0, i)
                cellTypeCheck = cellValues.Item(1, i)
                If Not IsNothing(cellColAttr) Then
                    If Not IsNothing(cellTypeCheck) Then
                        Select Case cellTypeCheck.Type
                            Case SpreadsheetGear.Advanced.Cells.ValueType.Logical
                                dt.Columns.Add(cellColAttr.Text, GetType(Boolean))
                            Case SpreadsheetGear.Advanced.Cells.ValueType.Number
                                dt.Columns.Add(cellColAttr.Text, GetType(Decimal))
                            Case SpreadsheetGear.Advanced.Cells.ValueType.Text
                                dt.Columns.Add(cellColAttr.Text, GetType(String))
                            Case Else
                                dt.Columns.Add(cellColAttr.Text, GetType(String))
                        End Select
                    Else
                        dt.Columns.Add(cellColAttr.Text, GetType(String))
                    End If
                End If
            Next

            ' Cell types are read again per cell, and a missing cell becomes DBNull.
            For j As Integer = 1 To rngUtil.RowCount - 1
                Dim row As DataRow
                row = dt.NewRow

                For k As Integer = 0 To dt.Columns.Count - 1
                    cellTypeCheck = cellValues.Item(j, k)
                    If Not IsNothing(cellTypeCheck) Then
                        Select Case cellTypeCheck.Type
                            Case SpreadsheetGear.Advanced.Cells.ValueType.Logical
                                row.Item(k) = cellTypeCheck.Logical
                            Case SpreadsheetGear.Advanced.Cells.ValueType.Number
                                row.Item(k) = cellTypeCheck.Number
                            Case SpreadsheetGear.Advanced.Cells.ValueType.Text
                                row.Item(k) = cellTypeCheck.Text
                            Case Else
                                row.Item(k) = cellTypeCheck.Text
                        End Select
                    Else
                        row.Item(k) = DBNull.Value
                    End If
                Next
                ' DBNull.ToString is empty, so rows whose every cell is empty or missing are
                ' skipped.
                If row.ItemArray.All(Function(x) x.ToString = String.Empty) = False Then
                    dt.Rows.Add(row)
                End If
            Next
            dt.AcceptChanges()
            dsExcel.Tables.Add(dt)
        Next

        getDSfromExcel = dsExcel
    End Function

    ''' <summary>
    ''' Opens the existing workbook at caleFis and first saves it in the Excel 97-2003 format. A
    ''' DataSet gets one new sheet per table, after which the first sheet is deleted. A DataTable is
    ''' written into the sheet at sheetIndex. Any other object shows a message and deletes the file.
    ''' </summary>
    Public Shared Sub DSToExcel(ByVal caleFis As String, ByRef DsOrDT As Object, ByVal sheetIndex As Integer)
        Dim wbook As SpreadsheetGear.IWorkbook = SpreadsheetGear.Factory.GetWorkbook(caleFis)

        ' The save rewrites the file at the same path before any data is added, which is why the
        ' failure branch deletes it.
        wbook.SaveAs(caleFis, SpreadsheetGear.FileFormat.Excel8)
        If TypeOf (DsOrDT) Is DataSet Then
            For Each dt As DataTable In CType(DsOrDT, DataSet).Tables
                Dim xWorksheet As SpreadsheetGear.IWorksheet = wbook.Worksheets.Add
                xWorksheet.Name = dt.TableName

                Dim rngUR As SpreadsheetGear.IRange
                rngUR = xWorksheet.UsedRange()

                rngUR.CopyFromDataTable(dt, 0)
            Next
            ' Worksheets(0) is the sheet the workbook already had, since the table sheets were
            ' added after it.
            wbook.Worksheets(0).Delete()
        ElseIf TypeOf (DsOrDT) Is DataTable Then
            Dim wsheet As SpreadsheetGear.IWorksheet = wbook.Sheets(sheetIndex)
            Dim rngUR As SpreadsheetGear.IRange = wsheet.UsedRange
            rngUR.CopyFromDataTable(CType(DsOrDT, DataTable), 1)
        Else
            MsgBox("Nu stiu ce sa transfer in Excel!")
            Try
                IO.File.Delete(caleFis) ' delete created file
            Catch ex As Exception
            End Try
            Exit Sub
        End If
        wbook.Save()
    End Sub

    ''' <summary>
    ''' Adds any source column missing from the destination, with the source's type, then imports
    ''' every row. ImportRow copies values by column name and keeps each row's state.
    ''' </summary>
    Public Shared Sub CopyDataTableToAnother(ByRef dtSursa As DataTable, ByVal dtDestinatie As DataTable)
        Dim drStru As DataRow
        For Each col As DataColumn In dtSursa.Columns
            If Not dtDestinatie.Columns.Contains(col.ColumnName) Then
                dtDestinatie.Columns.Add(col.ColumnName, col.DataType)
            End If
        Next

        ' Destination columns that the source lacks are left at their default value in the
        ' imported rows.
        For Each drStru In dtSursa.Rows
            dtDestinatie.ImportRow(drStru)
        Next
    End Sub

    ''' <summary>
    ''' The zero date of SQL Server, 1900-01-01, as a datetime expression: the date that stands for
    ''' a missing date, so that date arithmetic such as "- 1" works on it.
    ''' </summary>
    Public Shared ReadOnly Property dataDeNules() As String
        Get
            Return "CAST(0 AS datetime)"
        End Get
    End Property

End Class
