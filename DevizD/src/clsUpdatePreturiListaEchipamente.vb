' Raises prices in the Echipament table by a percentage inside one database transaction, running
' the update as soon as an instance is constructed. One constructor updates every row whose
' codStructura is in a list of codes. The other updates only the chosen codEchipament values
' within a single codStructura. After the update commits, OK is true; after a failure it is false,
' the change is rolled back and the error text is shown in a message box.
Imports GarneTo.Utilitare

Public Class clsUpdatePreturiListaEchipamente

    Private _executieOk As Boolean
    ''' <summary>
    ''' Set from inside the constructors, so it can be read right after New returns.
    ''' </summary>
    Public Property OK() As Boolean
        Get
            Return _executieOk
        End Get
        Set(ByVal value As Boolean)
            _executieOk = value
        End Set
    End Property

    Public Sub New(ByVal coduriListeEchipamente As String, ByVal procent As Decimal)
        executaIndexarePreturiEch(coduriListeEchipamente, procent)
    End Sub

    Public Sub New(ByVal codListaEchipament As Long, ByVal procent As Decimal, ByVal coduriEchipamenteSelectat As String)
        executaIndexarePreturiListaDeschisa(codListaEchipament, procent, coduriEchipamenteSelectat)
    End Sub

    Private Sub executaIndexarePreturiEch(ByVal coduriListe As String, ByVal procentul As Decimal)

        ' Opening the connection and starting the transaction happen before the Try, so a failure
        ' there reaches the caller as an exception and leaves OK False.
        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim procentCalculul As Decimal
        ' initializez tranzactia
        Dim transact As SqlClient.SqlTransaction = conn.BeginTransaction
        ' The percentage becomes a fraction, for example 10 becomes 0.1, so a Pret of 200 becomes
        ' 200*0.1+200 = 220; a negative percentage lowers prices.
        procentCalculul = procentul / 100

        ' executii
        Try
            Dim nr As Long
            Dim comanda As String

            ' update preturi la echipamentele
            comanda = ""
            ' coduriListe is placed as-is inside IN(...), so it must be a non-empty
            ' comma-separated list; an empty string gives invalid SQL, which ends in the rollback
            ' branch.
            comanda &= "   UPDATE Echipament SET Pret=(Pret*(" & utilDB.VirgulaInPunctDec(procentCalculul) & "))+Pret" & vbCrLf & _
                        "   WHERE codStructura IN(" & coduriListe & ")"
            nr = Optim.getLongValue(utilDB.executeNonQuery(comanda, conn, transact))


            ' termin tranzactia
            transact.Commit()
            _executieOk = True
        Catch ex As Exception
            ' Rollback sits in its own Try so a failure there does not replace the original error
            ' shown below.
            Try
                transact.Rollback()
            Catch ex1 As Exception
            End Try
            _executieOk = False
            MessageBox.Show(ex.Message)
        Finally
            conn.Close()
        End Try

    End Sub


    Private Sub executaIndexarePreturiListaDeschisa(ByVal codListaEchipament As Long, ByVal procent As Decimal, ByVal coduriEchipamenteSelectat As String)

        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim procentCalculul As Decimal
        ' initializez tranzactia
        Dim transact As SqlClient.SqlTransaction = conn.BeginTransaction
        procentCalculul = procent / 100
        ' executii
        Try
            Dim nr As Long
            Dim comanda As String

            ' update preturi la echipamentele listei
            comanda = ""
            ' Limits the change to the selected equipment codes of one codStructura;
            ' coduriEchipamenteSelectat follows the same non-empty list rule as in the other
            ' method.
            comanda &= "   UPDATE Echipament SET Pret=(Pret*(" & utilDB.VirgulaInPunctDec(procentCalculul) & "))+Pret" & vbCrLf & _
                        "   WHERE codStructura =" & CStr(codListaEchipament) & vbCrLf & _
                        "           AND codEchipament IN (" & coduriEchipamenteSelectat & ")"
            nr = Optim.getLongValue(utilDB.executeNonQuery(comanda, conn, transact))


            ' termin tranzactia
            transact.Commit()
            _executieOk = True
        Catch ex As Exception
            Try
                transact.Rollback()
            Catch ex1 As Exception
            End Try
            _executieOk = False
            MessageBox.Show(ex.Message)
        Finally
            conn.Close()
        End Try

    End Sub

End Class
